#!/bin/bash
# Builds the program and starts it with its stand-ins; they are stopped when it ends.
dotnet build -v q -nologo "$(dirname "$0")/src/SetUpRentenor.vbproj" >/dev/null || exit 1
source "$(dirname "$0")/stubs/env.sh"
mkdir -p ~/Desktop
cd "$RUN" && mono "$ROOT/src/bin/Debug/net48/SetUpRentenor.exe"
