#!/bin/bash
# The test command: builds the program, its tests and the SQL Server stand-in, starts the stand-in on
# its own port (14331, as tests/App.config says) and data folder, and runs the tests under Xvfb.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/ZaikoChk.Tests.vbproj -nologo -v q
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q
data=$(mktemp -d)
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll 14331 "$data" F001 src/schema.sql &
stub=$!
trap 'kill $stub; rm -rf "$data"' EXIT
for i in $(seq 100); do (echo > /dev/tcp/127.0.0.1/14331) 2>/dev/null && break; sleep 0.2; done
set +e
xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    tests/bin/Debug/net48/ZaikoChk.Tests.dll -parallel none | tee /tmp/zaikochk-tests.log
status=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/echo "tests: $((\1-\2-\3-\4)) passed, $((\2+\3)) failed, \4 skipped"/p' /tmp/zaikochk-tests.log | bash
exit $status
