#!/usr/bin/env bash
# The test command: builds the program, its stand-ins and the tests, starts the SQL Server stand-in on a
# fresh data folder, and runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build LanvaTec.sln -c Release -v q -nologo
data=$(mktemp -d)
dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll --port 14330 --data "$data" --user sa --password 'LanvaTec#1' > "$data/server.log" 2>&1 &
server=$!
dotnet stubs/EInvoiceApi/bin/Release/net10.0/EInvoiceApi.dll --port 5050 > "$data/einvoice.log" 2>&1 &
einvoice=$!
trap 'kill $server $einvoice 2>/dev/null || true' EXIT
for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
# The runner sits beside the tests, so the program finds its files (Database\*.sql) beside Application.StartupPath.
cp "$(dotnet nuget locals global-packages -l | sed 's/^[^:]*: *//')"/xunit.runner.console/2.9.3/tools/net48/* tests/bin/Release/net48/
# The tests run in the runner's own domain (-noappdomain): Mono's libgdiplus may abort while a domain unloads.
cp tests/bin/Release/net48/LanvaTec.Tests.dll.config tests/bin/Release/net48/xunit.console.exe.config
# A home of its own, so the settings the program saves start fresh at each run.
export HOME="$data" MONO_IOMAP=all
# One runner per test class, each with a company database of its own, so a class starts from the program's start.
# Arguments, if any, go to a single runner instead (e.g. -class LanvaTec.Tests.SalesTests).
run_tests() {  # results file, company database, runner arguments...
  local xml=$1 db=$2; shift 2
  set +e
  LANVATEC_TEST_DATABASE=$db setsid xvfb-run -a mono tests/bin/Release/net48/xunit.console.exe \
    tests/bin/Release/net48/LanvaTec.Tests.dll -parallel none -noshadow -noappdomain -xml "$xml" "$@" &
  local runner=$!
  # Mono may abort, or hang in its crash report, while it shuts down (libgdiplus) after the results are
  # written: the results decide, and a runner still there 30 seconds after them is stopped (so is one
  # that runs past 20 minutes: a test waiting on a dialog).
  for i in $(seq 1200); do kill -0 $runner 2>/dev/null && [ ! -s "$xml" ] || break; sleep 1; done
  for i in $(seq 30); do kill -0 $runner 2>/dev/null || break; sleep 1; done
  kill -- -$runner 2>/dev/null
  wait $runner
  [ -s "$xml" ] || : > "$xml"  # a runner stopped before its results counts as failed
  set -e
}
if [ $# -gt 0 ]; then
  run_tests "$data/results-1.xml" TESTTRADERS "$@"
else
  for f in tests/*Tests.vb; do
    c=$(basename "$f" .vb)
    run_tests "$data/results-$c.xml" "TT_$c" -class "LanvaTec.Tests.$c"
    # Mono may crash in libgdiplus while a class runs: a class left with no results runs once more, on a fresh database.
    [ -s "$data/results-$c.xml" ] || run_tests "$data/results-$c.xml" "TR_$c" -class "LanvaTec.Tests.$c"
  done
fi
python3 - "$data" <<'PY'
import sys, glob, xml.etree.ElementTree as ET
total = failed = 0
for f in sorted(glob.glob(sys.argv[1] + '/results-*.xml')):
    try:
        a = ET.parse(f).getroot().find('assembly')
    except Exception:
        print('no test results in', f); failed += 1; continue
    total += int(a.get('total')) - int(a.get('skipped'))
    failed += int(a.get('failed')) + int(a.get('errors'))
print('%d passed, %d failed' % (total - failed, failed))
sys.exit(1 if failed or total == 0 else 0)
PY
