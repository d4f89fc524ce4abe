#!/bin/bash
# Builds the program, its stand-ins and the tests, then runs the tests with the stand-ins started.
dotnet build -v q -nologo "$(dirname "$0")/tests/Tests.vbproj" >/dev/null || { dotnet build -v q -nologo "$(dirname "$0")/tests/Tests.vbproj"; exit 1; }
rm -rf "$(dirname "$0")/run"
XUNIT=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe
source "$(dirname "$0")/stubs/env.sh"
export PDF_DIR=~/PDF HOME="$RUN/home"
mkdir -p "$HOME/Desktop"
cd "$RUN" && mono "$XUNIT" "$ROOT/tests/bin/Debug/net48/Tests.exe" -parallel none "$@" | tee test.log
RC=${PIPESTATUS[0]}
grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*' test.log | awk '{print $2-$4-$6 " passed, " $4+$6 " failed"}'
exit $RC
