#!/usr/bin/env bash
# Installs what the build, the tests and the start need (Debian packages), then starts MariaDB with db/
# loaded and a PDF printer. Safe to run again.
set -e
here=$(cd "$(dirname "$0")/.." && pwd)
need=""
for p in mono-complete xvfb mariadb-server cups printer-driver-cups-pdf fonts-nanum; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
bash "$here/db/start.sh"
# PDF printer: PrintDocument output lands as PDF files in ~/PDF (made here: the tests list it before the first print).
mkdir -p "$HOME/PDF"
if ! pgrep -x cupsd >/dev/null; then cupsd; sleep 1; fi
if ! lpstat -p PDF >/dev/null 2>&1; then
  lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
  lpadmin -d PDF
fi
