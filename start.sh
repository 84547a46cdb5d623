#!/usr/bin/env bash
# Builds IxteTra, creates DataToolstrip.db beside IxteTra.exe from the shipped SQL file when it
# is absent, and starts IxteTra.exe under Mono (under xvfb-run where there is no display).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build IxteTra/IxteTra.vbproj
out=IxteTra/bin/Debug/net48
[ -f "$out/DataToolstrip.db" ] || sqlite3 "$out/DataToolstrip.db" < IxteTra/DataToolstrip.sql
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
    exec mono "$out/IxteTra.exe"
else
    exec xvfb-run -a mono "$out/IxteTra.exe"
fi
