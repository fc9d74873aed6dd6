#!/bin/bash
# Builds the program and its tests, starts Xvfb and MariaDB where they are not running,
# loads the database and runs the tests under Mono. Prints "N passed, N failed".
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
# One run at a time on this machine: the program logs in to the one database citrussldb.
# Xvfb and MariaDB, where started here, outlive the run: they start without the lock's descriptor.
exec 9>/tmp/citrus-tests.lock && flock -w 1200 9
if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=:99
    pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 9>&- & sleep 1; }
fi
# MariaDB: started where it is not running; then the logins and the database the tests use.
# The test logins' passwords are the login ID followed by DB_PASSWORD_SUFFIX, as
# the program sends them; each has all rights on the databases named citrus*.
if ! mariadb-admin ping >/dev/null 2>&1; then
    service mariadb start >/dev/null 2>&1 9>&- || { mysqld_safe >/dev/null 2>&1 9>&- & }
    for i in $(seq 60); do mariadb-admin ping >/dev/null 2>&1 && break; sleep 1; done
fi
{
    for u in citrustest citrusclosed citrusblocked citrusclerk; do
        for h in localhost 127.0.0.1; do
            echo "CREATE USER IF NOT EXISTS '$u'@'$h' IDENTIFIED BY '${u}DB_PASSWORD_SUFFIX';"
            echo "GRANT ALL PRIVILEGES ON \`citrus%\`.* TO '$u'@'$h';"
        done
    done
} | mariadb || { echo "0 passed, 1 failed"; exit 1; }
mariadb < db/citrussldb.sql || { echo "0 passed, 1 failed"; exit 1; }
if [ "$(mariadb -N -e 'SELECT COUNT(*) FROM citrussldb.users')" = "0" ]; then
    mariadb citrussldb < tests/data/testdata.sql || { echo "0 passed, 1 failed"; exit 1; }
fi
dotnet build tests/CitrusExcelTransactionImporter.Tests.vbproj -c Release -v q -nologo || { echo "0 passed, 1 failed"; exit 1; }
runner="$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
mkdir -p tests/results/home
rm -f tests/results/results.xml
HOME="$PWD/tests/results/home" mono "$runner" tests/bin/Release/CitrusExcelTransactionImporter.Tests.dll -noshadow -parallel none -xml tests/results/results.xml "$@"
rc=$?
python3 - <<'PY'
import xml.etree.ElementTree as ET
try:
    a = ET.parse("tests/results/results.xml").getroot().find("assembly")
    p, f, s = int(a.get("passed")), int(a.get("failed")) + int(a.get("errors", "0")), int(a.get("skipped"))
except Exception:
    p, f, s = 0, 1, 0   # the runner wrote no results
print(f"{p} passed, {f} failed" + (f", {s} skipped" if s else ""))
PY
exit $rc
