#!/usr/bin/env bash
# Starts the SQL Server stand-in (stubs/SqlServer) on the port that src/App.config names, with its
# database in data/DALROTIA.db, then DALROTIA's window (under Xvfb where there is no display).
set -e
cd "$(dirname "$0")"
dotnet build stubs/SqlServer -nologo -v q
dotnet build src -nologo -v q
mkdir -p data
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll 14330 data/DALROTIA.db &
trap "kill $!" EXIT
for attempt in $(seq 50); do (echo > /dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
if [ -n "$DISPLAY" ]; then mono src/bin/Debug/net48/DALROTIA.exe; else xvfb-run -a -s -noreset mono src/bin/Debug/net48/DALROTIA.exe; fi
