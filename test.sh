#!/usr/bin/env bash
# Installs what is missing, builds every project, runs every test under Mono + Xvfb; exits
# non-zero on any failure and closes with "N passed, N failed".
ROOT="$(cd "$(dirname "$0")" && pwd)"
cd "$ROOT"
. scripts/setup.sh
install_missing
start_printer
# The tests get a SQL Server stand-in of their own, with databases made anew from the scripts.
stop_sql_server
start_sql_server "$ROOT/build/test-sqldata" --reset || exit 1
stop_webapi
export WEBAPI_RECORD="$ROOT/build/test-webapi.jsonl"
rm -f "$WEBAPI_RECORD"
start_webapi "$WEBAPI_RECORD" || exit 1
# The FTP stand-in, on a fresh folder.
pkill -f "pyftpdlib -i 127.0.0.1 -p 2121" 2>/dev/null; sleep 0.5
rm -rf "$ROOT/build/test-ftp"
start_ftp "$ROOT/build/test-ftp" || exit 1
# The SMTP sink, on a fresh folder.
pkill -f "stubs/smtp/smtp_sink.py" 2>/dev/null; sleep 0.5
rm -rf "$ROOT/build/test-mail"
start_smtp "$ROOT/build/test-mail" || exit 1
build_all || { echo "0 passed, 1 failed"; exit 1; }

RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
passed=0; failed=0
for dll in build/*.Tests/*.Tests.dll; do
  out="build/$(basename "$dll" .dll).log"
  # Each test's end is listed (-verbose) and counted, so the counts hold when Mono now and then
  # aborts while unloading the tests' AppDomain after the run ("double free or corruption" in
  # mono_domain_free), before the summary; no-gdb-backtrace keeps that abort from hanging in
  # Mono's crash report, and the timeout ends a run that hangs all the same.
  MONO_DEBUG=no-gdb-backtrace xvfb-run -a timeout 1800 mono "$RUNNER" "$dll" -noshadow -parallel none -verbose 2>&1 | tee "$out"
  if ! grep -q "Finished: " "$out"; then failed=$((failed + 1)); continue; fi
  total=$(grep -c "\[FINISHED\]" "$out"); bad=$(grep -c "\[FAIL\]" "$out")
  passed=$((passed + total - bad)); failed=$((failed + bad))
done
stop_sql_server
# The test FTP and SMTP stand-ins go too, so start.sh starts its own on its folders.
pkill -f "pyftpdlib -i 127.0.0.1 -p 2121" 2>/dev/null
pkill -f "stubs/smtp/smtp_sink.py" 2>/dev/null
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$passed" -gt 0 ]
