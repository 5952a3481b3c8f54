#!/usr/bin/env bash
# Builds WorldWide Tv Box and, with the stand-in server (stubs/server) answering for its sites and
# video feed on this machine, starts it under the display that DISPLAY names; "./run.sh test"
# runs the tests instead. Stops the server after.
set -e
cd "$(dirname "$0")"
port=${PORT:-8089}
dotnet build -v q tests/torlavia.Tests.vbproj
dotnet build -v q stubs/server/server.vbproj
mono stubs/server/bin/Debug/net48/server.exe "$port" &
server=$!
trap 'kill $server' EXIT
for i in $(seq 50); do (echo > "/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.2; done
export http_proxy=http://127.0.0.1:$port MONO_BROWSER_ENGINE=webkit MONO_IOMAP=all
if [ "$1" = test ]; then
    dotnet test tests/torlavia.Tests.vbproj --no-build
else
    cd src/bin/Debug/net48 && mono torlavia.exe
fi
