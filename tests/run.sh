#!/usr/bin/env bash
# The test command: builds the program, its stand-ins and the tests, starts the SQL Server stand-in on a
# fresh data folder, and runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build LanvaTec.sln -c Release -v q -nologo
data=$(mktemp -d)
dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll --port 14330 --data "$data" --user sa --password 'LanvaTec#1' > "$data/server.log" 2>&1 &
server=$!
trap 'kill $server 2>/dev/null || true' EXIT
for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
# The runner sits beside the tests, so the program finds its files (Database\*.sql) beside Application.StartupPath.
cp "$(dotnet nuget locals global-packages -l | sed 's/^[^:]*: *//')"/xunit.runner.console/2.9.3/tools/net48/* tests/bin/Release/net48/
# A home of its own, so the settings the program saves start fresh at each run.
export HOME="$data" MONO_IOMAP=all
xvfb-run -a mono tests/bin/Release/net48/xunit.console.exe \
  tests/bin/Release/net48/LanvaTec.Tests.dll -parallel none -noshadow "$@"
