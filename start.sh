#!/usr/bin/env bash
# Builds WorldWide Tv Box and starts it on this machine, under the display that DISPLAY names,
# with the stand-in server (stubs/server) for its sites and video feed; stops the server after.
set -e
cd "$(dirname "$0")"
port=${PORT:-8089}
dotnet build -v q src/torlavia.vbproj
dotnet build -v q stubs/server/server.vbproj
mono stubs/server/bin/Debug/net48/server.exe "$port" &
server=$!
trap 'kill $server' EXIT
sleep 1
cd src/bin/Debug/net48
http_proxy=http://127.0.0.1:$port MONO_BROWSER_ENGINE=webkit MONO_IOMAP=all mono torlavia.exe
