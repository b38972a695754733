#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs every test under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/SubAdd2007.Tests.vbproj -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
mkdir -p ~/.mono/registry/CurrentUser/"control panel"/desktop ~/Desktop
cd tests/bin/Debug/net48
status=0
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1024x768x24" mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  SubAdd2007.Tests.dll -parallel none -noappdomain "$@" | tee /tmp/subadd-tests.log || status=$?
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2 \3/p' /tmp/subadd-tests.log |
  awk '{ print $1 - $2 - $3 " passed, " $2 + $3 " failed" }'
exit $status
