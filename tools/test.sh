#!/usr/bin/env bash
# The README's test command: installs what is missing, starts MariaDB (db/ loaded) and the PDF printer,
# builds everything and runs the xunit tests under Mono and Xvfb (arguments go to the runner: -class X). Prints "N passed, N failed" last.
set -e
here=$(cd "$(dirname "$0")/.." && pwd)
# A database of its own, new each run, beside any other one running on this machine.
export LANNOLIA_DB_DIR=${LANNOLIA_DB_DIR:-$(mktemp -d /tmp/lannolia-test.XXXXXX)} LANNOLIA_DB_PORT=${LANNOLIA_DB_PORT:-3316}
trap 'bash "$here/db/start.sh" stop' EXIT
bash "$here/tools/setup.sh"
cd "$here"
dotnet build tests/lannoLia.Tests.vbproj -c Release -v:q -clp:NoSummary -nologo
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48)/xunit.console.exe
export MONO_IOMAP=all LANG=ko_KR.UTF-8
set +e
timeout 3600 xvfb-run -a -s "-screen 0 1600x1000x24" mono "$runner" tests/bin/Release/net48/lannoLia.Tests.dll \
  -parallel none -noshadow -noappdomain -xml "$LANNOLIA_DB_DIR/tests.xml" "$@"
rc=$?
set -e
python3 - "$LANNOLIA_DB_DIR/tests.xml" <<'PY'
import xml.etree.ElementTree as ET
import sys
try:
    a = ET.parse(sys.argv[1]).getroot().find('assembly')
    t, f, s = int(a.get('total')), int(a.get('failed')) + int(a.get('errors', 0)), int(a.get('skipped'))
except (OSError, ET.ParseError, AttributeError):
    t, f, s = 1, 1, 0  # the runner left no results: count the run as failed
print(f"{t - f - s} passed, {f} failed" + (f", {s} skipped" if s else ""))
PY
exit $rc
