#!/usr/bin/env bash
# Starts the program with the SQL Server stand-in it needs (see README.md).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build LanvaTec.sln -c Release -v q -nologo
data="$HOME/.lanvatec/sqldata"
mkdir -p "$data"
dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll --port 14330 --data "$data" --user sa --password 'LanvaTec#1' >> "$data/server.log" 2>&1 &
server=$!
dotnet stubs/EInvoiceApi/bin/Release/net10.0/EInvoiceApi.dll --port 5050 > "$data/einvoice.log" 2>&1 &
einvoice=$!
trap 'kill $server $einvoice 2>/dev/null || true' EXIT
for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  # Through a pipe, so the script (and with it the stand-ins) stays until the program that About > Update's
  # update.bat starts in this one's place, which holds the same pipe, has ended too.
  mono src/bin/Release/net48/LanvaTec.exe | cat
else
  xvfb-run -a mono src/bin/Release/net48/LanvaTec.exe
fi
