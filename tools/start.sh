#!/usr/bin/env bash
# Starts MariaDB (db/ loaded) and the PDF printer, builds the launcher and opens the entry point given
# (bash tools/start.sh WorkList | EMRKardex <chart> | ...); with no argument the launcher lists them.
set -e
here=$(cd "$(dirname "$0")/.." && pwd)
bash "$here/tools/setup.sh"
dotnet build "$here/example/Launcher/Launcher.vbproj" -c Release -v:q -clp:NoSummary -nologo
export MONO_IOMAP=all LANG=ko_KR.UTF-8
exec mono "$here/example/Launcher/bin/Release/net48/Launcher.exe" "$@"
