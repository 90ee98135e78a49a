#!/usr/bin/env bash
# Builds the program and its stand-ins, starts the stand-ins and then the program under Xvfb.
set -eu
cd "$(dirname "$0")"
dotnet build src/NewRankingSoftware.vbproj -nologo -v q
dotnet build stubs/SearchEngine/SearchEngine.vbproj -nologo -v q
. stubs/standins.sh
cd src/bin/Debug/net48
exec mono NewRankingSoftware.exe
