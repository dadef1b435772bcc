#!/usr/bin/env bash
# Starts the program: builds it if needed, starts the SQL Server stand-in (data in
# $DELI_SQL_DATA, default ~/.local/share/deli-sql) unless one is already listening, and runs
# deli.exe under Mono. Needs root for the SQL Browser port (UDP 1434) and a display (DISPLAY,
# or run it under xvfb-run).
set -u
cd "$(dirname "$0")"
[ -f src/bin/Debug/net48/deli.exe ] || dotnet build src/deli.vbproj -v q -nologo || exit 1
[ -f stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll ] || dotnet build stubs/SqlServer/SqlServer.vbproj -v q -nologo || exit 1
data=${DELI_SQL_DATA:-$HOME/.local/share/deli-sql}
mkdir -p "$data"
if ! (echo > /dev/tcp/127.0.0.1/1433) 2>/dev/null; then
    dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll --data "$data" > "$data/server.log" 2>&1 &
    for i in $(seq 1 50); do (echo > /dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 0.2; done
fi
export MONO_IOMAP=all LANG=ja_JP.UTF-8
exec mono src/bin/Debug/net48/deli.exe "$@"
