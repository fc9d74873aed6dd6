#!/bin/bash
# Starts the program against the licence server stand-in (stubs/LicenseServer), which refuses every
# call: builds where needed, starts the stand-in on 127.0.0.1 (port $LICENSE_PORT, default 18080) and
# Xvfb where no DISPLAY is set, and runs the program from src/bin/Run, a copy of the build whose
# exe.config points LicenseServerAddress at the stand-in. The stand-in stops when the program ends.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
port="${LICENSE_PORT:-18080}"
server=stubs/LicenseServer/bin/Release/LicenseServer.exe
# dotnet build only rebuilds what changed.
dotnet build src/CitrusExcelTransactionImporter.vbproj -c Release -v q -nologo >/dev/null || exit 1
dotnet build stubs/LicenseServer/LicenseServer.vbproj -c Release -v q -nologo >/dev/null || exit 1
pids=""
trap 'kill $pids 2>/dev/null' EXIT
if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=:99
    pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & pids="$!"; sleep 1; }
fi
mono "$server" "$port" &
pids="$pids $!"
for i in $(seq 50); do
    (echo >"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break
    kill -0 $! 2>/dev/null || { echo "licence stand-in did not start (port $port taken? set LICENSE_PORT)"; exit 1; }
    sleep 0.2
done
# The run folder keeps its own data files (the SD accounts file) across starts.
mkdir -p src/bin/Run && cp -ru src/bin/Release/. src/bin/Run/
cp src/bin/Release/CitrusExcelTransactionImporter.exe.config src/bin/Run/
sed -i "s|<value>https://licensing.example/addonlic/</value>|<value>http://127.0.0.1:$port/addonlic/</value>|" \
    src/bin/Run/CitrusExcelTransactionImporter.exe.config
mono src/bin/Run/CitrusExcelTransactionImporter.exe "$@"
