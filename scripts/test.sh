#!/usr/bin/env bash
# Builds everything, loads fresh databases and runs the tests under Mono (on Xvfb when there is no display).
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
cd "$root"
bash scripts/db.sh --fresh
dotnet build slnAppSala.slnx -nologo -v q
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472)/xunit.console.exe
run() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a -s "-screen 0 1280x1024x24" "$@"; fi; }
cd tests/SalaTests/bin/Debug/net48
set +e
run env LANG=es_PY.UTF-8 MONO_IOMAP=all mono "$runner" SalaTests.dll -parallel none -xml "$root/tests/SalaTests/bin/TestResults.xml"
rc=$?
set -e
python3 - "$root/tests/SalaTests/bin/TestResults.xml" <<'PY' || true
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
print(f"{int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {a.get('skipped')} skipped")
PY
exit $rc
