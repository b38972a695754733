#!/usr/bin/env bash
# Starts the program with its stand-ins (stubs/): the media player and track-bar controls are
# built in, and the web-server stand-in serves the folder $SUBADD_WEB (default stubs/web) on
# port $SUBADD_WEB_PORT (default 8089), reached through http_proxy. Under xvfb-run where there
# is no display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/SubAdd2007.vbproj -nologo -v q
dotnet build stubs/WebServer/WebServer.vbproj -nologo -v q
# What every Windows profile has and Mono lacks: the Control Panel\Desktop key and a Desktop folder.
mkdir -p ~/.mono/registry/CurrentUser/"control panel"/desktop ~/Desktop
web=${SUBADD_WEB:-$PWD/stubs/web}
port=${SUBADD_WEB_PORT:-8089}
mono stubs/WebServer/bin/Debug/net48/WebServer.exe "$port" "$web" &
server=$!
trap 'kill $server 2>/dev/null || true' EXIT
export http_proxy=http://127.0.0.1:$port/ MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  mono src/bin/Debug/net48/SubAdd2007.exe
else
  xvfb-run -a -s "-screen 0 1024x768x24" mono src/bin/Debug/net48/SubAdd2007.exe
fi
