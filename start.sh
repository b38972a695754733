#!/usr/bin/env bash
# Starts the program with its stand-ins (stubs/): the media player and track-bar controls are
# built in. Under xvfb-run where there is no display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/SubAdd2007.vbproj -nologo -v q
# What every Windows profile has and Mono lacks: the Control Panel\Desktop key and a Desktop folder.
mkdir -p ~/.mono/registry/CurrentUser/"control panel"/desktop ~/Desktop
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  mono src/bin/Debug/net48/SubAdd2007.exe
else
  xvfb-run -a -s "-screen 0 1024x768x24" mono src/bin/Debug/net48/SubAdd2007.exe
fi
