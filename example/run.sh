#!/bin/sh
# Starts MariaDB with db/ loaded, the PDF printer (PDFs go to ~/PDF) and the launcher:
#   sh example/run.sh [EntryPoint [chart]]     e.g.  sh example/run.sh WorkList   |   sh example/run.sh EMRKardex 0000001
# Without an X display it runs under xvfb-run.
set -e
ROOT=$(cd "$(dirname "$0")/.." && pwd)
sh "$ROOT/db/start.sh"
if command -v cupsd >/dev/null 2>&1; then
  lpstat -r 2>/dev/null | grep -q "scheduler is running" || cupsd
  lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
  lpadmin -d PDF
fi
dotnet build "$ROOT/example/Launcher/Launcher.vbproj" -v:q -clp:NoSummary
export MONO_IOMAP=all
cd "$ROOT/example/Launcher/bin/Debug/net48"
if [ -n "$DISPLAY" ]; then exec mono Launcher.exe "$@"; fi
exec xvfb-run -a -s "-screen 0 1600x1000x24" mono Launcher.exe "$@"
