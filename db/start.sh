#!/bin/sh
# Starts the lannoLia MariaDB (installs nothing) and loads db/schema.sql and db/seed.sql once.
#   Data folder: $LANNOLIA_DB_DIR (default /tmp/lannolia-db), port: $LANNOLIA_DB_PORT (default 3306), 127.0.0.1 only.
#   Login: user lannolia, password lannolia (all privileges); root has no password, through the socket only.
#   Databases: cs2002 (main), jinryo01 and mis01 (orders of business 01), test (scratch).
#   Calling it again while the server runs does nothing; "start.sh stop" stops the server.
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
DIR=${LANNOLIA_DB_DIR:-/tmp/lannolia-db}
PORT=${LANNOLIA_DB_PORT:-3306}
DATA=$DIR/data
SOCK=$DIR/mysqld.sock
PIDF=$DIR/mysqld.pid
ROOT="mariadb --no-defaults --default-character-set=utf8mb4 --protocol=socket --socket=$SOCK -uroot"

if [ "$1" = stop ]; then
  [ -f "$PIDF" ] && kill "$(cat "$PIDF")" 2>/dev/null || true
  exit 0
fi

mkdir -p "$DIR"
if [ "$(id -u)" = 0 ]; then RUNAS=--user=root; else RUNAS=; fi

if [ ! -d "$DATA/mysql" ]; then
  mariadb-install-db --no-defaults $RUNAS --datadir="$DATA" --lower-case-table-names=1 \
    --auth-root-authentication-method=normal --skip-test-db >"$DIR/install.log" 2>&1 \
    || { cat "$DIR/install.log"; exit 1; }
fi

if ! $ROOT -e 'SELECT 1' >/dev/null 2>&1; then
  # setsid: the server outlives this script and its shell
  setsid mariadbd --no-defaults $RUNAS --datadir="$DATA" --socket="$SOCK" --pid-file="$PIDF" \
    --port="$PORT" --bind-address=127.0.0.1 --log-error="$DIR/mysqld.log" \
    --lower-case-table-names=1 --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
    --sql-mode=NO_ENGINE_SUBSTITUTION --max-allowed-packet=64M </dev/null >/dev/null 2>&1 &
  i=0
  until $ROOT -e 'SELECT 1' >/dev/null 2>&1; do
    i=$((i + 1))
    if [ $i -gt 60 ]; then echo "mariadbd did not start, see $DIR/mysqld.log" >&2; tail -20 "$DIR/mysqld.log" >&2; exit 1; fi
    sleep 1
  done
fi

if [ ! -f "$DATA/lannolia-loaded" ]; then
  $ROOT <<EOF
CREATE USER IF NOT EXISTS 'lannolia'@'127.0.0.1' IDENTIFIED BY 'lannolia';
CREATE USER IF NOT EXISTS 'lannolia'@'localhost' IDENTIFIED BY 'lannolia';
GRANT ALL PRIVILEGES ON *.* TO 'lannolia'@'127.0.0.1' WITH GRANT OPTION;
GRANT ALL PRIVILEGES ON *.* TO 'lannolia'@'localhost' WITH GRANT OPTION;
EOF
  $ROOT <"$HERE/schema.sql"
  $ROOT <"$HERE/seed.sql"
  # tables read without being made first: gdNN (NN = ch_gubun; GdChRepository, frmKardex); history is also the model of hhistory.sql
  for t in gd01 gd02 gd03 gd04 gd05 gd06 gd07 gd08 gd09 history; do
    sed "s/%TABLE%/$t/" "$HERE/templates/$(echo $t | sed 's/[0-9]*$//').sql" | $ROOT cs2002
  done
  touch "$DATA/lannolia-loaded"
fi
echo "MariaDB ready on 127.0.0.1:$PORT (user lannolia/lannolia, data $DATA)"
