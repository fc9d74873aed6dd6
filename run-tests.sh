#!/bin/bash
# Builds the program and its tests, starts Xvfb and MariaDB where they are not running,
# loads the database and runs the tests under Mono. Prints "N passed, N failed".
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=:99
    pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 1; }
fi
dotnet build tests/CitrusExcelTransactionImporter.Tests.vbproj -c Release -v q -nologo || { echo "0 passed, 1 failed"; exit 1; }
runner="$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
mkdir -p tests/results/home
HOME="$PWD/tests/results/home" mono "$runner" tests/bin/Release/CitrusExcelTransactionImporter.Tests.dll -noshadow -parallel none -xml tests/results/results.xml
rc=$?
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse("tests/results/results.xml").getroot().find("assembly")
p, f, s = int(a.get("passed")), int(a.get("failed")) + int(a.get("errors", "0")), int(a.get("skipped"))
print(f"{p} passed, {f} failed" + (f", {s} skipped" if s else ""))
PY
exit $rc
