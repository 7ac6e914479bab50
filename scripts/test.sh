#!/usr/bin/env bash
# Builds the solution, starts the database stand-in and runs the tests under Mono (and Xvfb).
set -euo pipefail
cd "$(dirname "$0")/.."
bash scripts/setup.sh
export MONO_IOMAP=all
# The Czech culture, as the program's users run it: the parts write dates into their SQL as text in the
# current culture, and the database stand-in reads them day first.
export LANG=cs_CZ.UTF-8
# The tests get a database stand-in of their own, on its own ports, loaded afresh from db/.
export IXLEZA_SQL_PORT=${IXLEZA_TEST_SQL_PORT:-14330} IXLEZA_PG_PORT=${IXLEZA_TEST_PG_PORT:-54330}
export IXLEZA_PG_DATA=${IXLEZA_TEST_PG_DATA:-/var/tmp/ixleza-test-pg}
bash stubs/SqlServer/stop.sh >/dev/null 2>&1 || true
rm -rf "$IXLEZA_PG_DATA"
bash stubs/SqlServer/start.sh
trap 'bash stubs/SqlServer/stop.sh >/dev/null 2>&1 || true' EXIT
# 023's MotoProfil test serves the configuration's WSMotoKlientSoap endpoint on a port that follows the
# database port (tests/EDIWeb2WSTests.vb); the configuration says so before the run reads it.
sed -i -E "/name=\"WSMotoKlientSoap\"/s#http://127\.0\.0\.1:[0-9]+/#http://127.0.0.1:$((24000 + IXLEZA_SQL_PORT % 1000 * 2 + 1))/#" bin/IxleZa.Tests.dll.config
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
# One run of the runner (its arguments after the assembly); sets rc and failed_tests.
run_tests() {
  set +e
  local log
  log=$(mktemp)
  last_log=$log
  # The X server's number follows the port, so suites in several checkouts do not pick the same one.
  xvfb-run -a -n $((IXLEZA_SQL_PORT % 10000 + 100)) mono "$runner" bin/IxleZa.Tests.dll -noshadow -parallel none "$@" >"$log" 2>&1 &
  local xpid=$!
  tail -n +1 -f --pid=$xpid "$log" &
  # Under Mono the runner can crash (fonts freed twice in libgdiplus), during the run or while it unloads
  # after it, and then hang in its crash reporter; a minute after it has finished or crashed it is stopped.
  while kill -0 $xpid 2>/dev/null; do
    if grep -q -e "Finished: " -e "Native Crash Reporting" "$log"; then
      for i in $(seq 60); do kill -0 $xpid 2>/dev/null || break; sleep 1; done
      pkill -9 -P $xpid 2>/dev/null || true
      break
    fi
    sleep 5
  done
  wait $xpid
  rc=$?
  sleep 1
  set -e
  failed_tests=$(sed -nE 's/^ +(IxleZa\.Tests\.[A-Za-z0-9_.]+)(\(.*\))? \[FAIL\]$/\1/p' "$log" | sort -u)
  local failed line total errors skipped
  failed=$(grep -c "\[FAIL\]" "$log" || true)
  line=$(grep -E "Total: [0-9]+" "$log" | tail -1 || true)
  if [ -n "$line" ]; then
    total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line")
    errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line")
    failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line")
    skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
    echo "xunit: $((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
    rc=$((failed + errors > 0 ? 1 : 0))
  elif grep -q "Finished: " "$log"; then
    echo "xunit: the run finished, $failed failed (the runner ended before its summary)"
    rc=$((failed > 0 ? 1 : 0))
  else
    echo "xunit: the run did not finish"
    [ $rc -eq 0 ] && rc=1
    failed_tests=""
  fi
  # What the database stand-in reported (its last lines), after a failed run.
  [ $rc -eq 0 ] || tail -n 30 "$IXLEZA_PG_DATA/sqlserver.log" 2>/dev/null || true
}
run_tests "$@"
# A run that the runner's crash cut short runs again, whole, on a database loaded afresh (twice at most).
for retry in 1 2; do
  [ -z "$failed_tests" ] && [ $rc -ne 0 ] && ! grep -q "Finished: " "$last_log" || break
  echo "The run did not finish; running it again on a fresh database"
  bash stubs/SqlServer/stop.sh >/dev/null 2>&1 || true
  rm -rf "$IXLEZA_PG_DATA"
  bash stubs/SqlServer/start.sh >/dev/null
  run_tests
done
# Up to twenty tests that failed once (seen on CI: rows of another query read on a connection) run again,
# alone, on a database loaded afresh; a test that fails again fails the run.
if [ $rc -ne 0 ] && [ -n "$failed_tests" ] && [ "$(wc -l <<<"$failed_tests")" -le 20 ]; then
  echo "Running again on a fresh database:" $failed_tests
  bash stubs/SqlServer/stop.sh >/dev/null 2>&1 || true
  rm -rf "$IXLEZA_PG_DATA"
  bash stubs/SqlServer/start.sh >/dev/null
  run_tests $(for t in $failed_tests; do echo -method "$t"; done)
fi
exit $rc
