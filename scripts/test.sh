#!/bin/bash
# Test command: builds the program and its tests, brings up the stand-ins over fresh folders and
# runs the tests with xunit.runner.console under Mono inside Xvfb.
TOP=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$TOP/tests/calbevo.Tests.vbproj" -c Release -nologo -v q || exit 1
RUNNER=$(dotnet nuget locals global-packages -l | sed 's/^[^:]*: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
T=$(mktemp -d /tmp/calbevo-test.XXXXXX)
WINROOT=$T/drives
LABROOT=$T/lab
unset DISPLAY
. "$TOP/scripts/setup.sh"
export HOME=$T/home LABROOT
mkdir -p "$HOME/Desktop"
cd "$T" && LD_PRELOAD="$TOP/build/winpath.so" mono "$RUNNER" \
    "$TOP/tests/bin/Release/net48/calbevo.Tests.dll" -parallel none -noshadow "$@"
rc=$?
$SUDO kill "$(cat "$LABPID")" $XVFB_PID 2>/dev/null
exit $rc
