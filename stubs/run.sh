#!/usr/bin/env bash
# Builds the program and its stand-ins, starts the licence-server stand-in on this machine, then
# runs the given command (with none, the program itself) under Mono with the browser-engine and
# WMI stand-ins plugged in and the engine pointed at the server stand-in.
set -euo pipefail
cd "$(dirname "$0")/.."
port=${STUB_SERVER_PORT:-8642}
for project in stubs/*/*.vbproj src/ActivEtatsFi.vbproj; do
  dotnet build -nologo -v quiet "$project"
done
mono stubs/bin/LicenceServer.exe "$port" &
server=$!
trap 'kill $server' EXIT
until (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; do kill -0 $server; sleep 0.2; done
export MONO_PATH=$PWD/stubs/bin MONO_BROWSER_ENGINE=webkit STUB_SERVER_URL=http://127.0.0.1:$port
[ $# -gt 0 ] || set -- mono src/bin/Debug/net48/ActivEtatsFi.exe
"$@"
