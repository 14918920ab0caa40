#!/usr/bin/env bash
# Starts MT1001 under Mono on the database stand-in (needs what run-tests.sh installs, and a display).
set -e
cd "$(dirname "$0")"
bash stubs/db.sh mt1001
dotnet build src/MT1001.vbproj -nologo -v q
cd src/bin/Debug/net48
MONO_IOMAP=all exec mono MT1001.exe
