#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, starts the stand-ins and runs every test.
set -eu
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj -nologo -v q
dotnet build stubs/SearchEngine/SearchEngine.vbproj -nologo -v q
. stubs/standins.sh
RUNNER="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
cd tests/bin/Debug/net48
mono "$RUNNER" Tests.dll -parallel none "$@"
