#!/usr/bin/env bash
# Builds every part and runs all tests under Mono: a fresh test database, and Xvfb when there is no display.
# ELVIVEX_DB names another test database; arguments go to xunit.console (e.g. -class NAME).
set -euo pipefail
cd "$(dirname "$0")"
# The program reads and writes dates and numbers as its German users' Windows does (day first, decimal comma).
export LANG=de_DE.UTF-8
dotnet build ELVIVEX.slnx -nologo -v q
db=${ELVIVEX_DB:-elvivex_test}
PGDATABASE_APP=$db ELVIVEX/db/create_db.sh "$(id -un)"
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:$((100 + $$ % 800))
  Xvfb $DISPLAY -screen 0 1280x1024x24 >/dev/null 2>&1 & xvfb=$!
  trap 'kill $xvfb 2>/dev/null || true' EXIT
  sleep 1
fi
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
out=tests/ELVIVEX.Tests/bin/Debug/net48
sed -i "s/Initial Catalog=[^;]*/Initial Catalog=$db/" "$out/ELVIVEX.Tests.dll.config"
rc=0
# A test that waits on a box nobody closes would hang: 30 minutes end the run.
MONO_IOMAP=all timeout 1800 mono "$runner" "$out/ELVIVEX.Tests.dll" -parallel none -noshadow -xml "$out/results.xml" "$@" || rc=$?
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
print(f"tests: {int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors'))} failed, {a.get('skipped')} skipped")
PY
exit $rc
