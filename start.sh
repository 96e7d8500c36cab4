#!/bin/bash
# Starts ZaikoChk with the SQL Server stand-in (stubs/SqlServer) on port 1433, as src/App.config
# says; catalog F001 is created from src/schema.sql in data/ when missing.
set -e
cd "$(dirname "$0")"
dotnet build src/ZaikoChk.vbproj -nologo -v q
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll 1433 data F001 src/schema.sql &
stub=$!
trap 'kill $stub' EXIT
for i in $(seq 100); do (echo > /dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 0.2; done
mono src/bin/Debug/net48/ZaikoChk.exe
