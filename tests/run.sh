#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, starts the stand-in servers and runs the tests
# under Mono. Needs a display (DISPLAY, e.g. Xvfb) and, for the MySQL copy test, MariaDB on
# 127.0.0.1:3306 (.ci/run starts both).
set -euo pipefail
cd "$(dirname "$0")/.."
. tests/local.config.sh
nuget=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
dotnet build stubs/SchoolServer -c Release -nologo -v q
dotnet build tests/RENNEREX.Tests -c Release -nologo -v q
out=tests/RENNEREX.Tests/bin/Release/net48
# The program reads its files (reports, dictionaries) beside the program started and, under
# Mono, its settings from that program's .config: the runner is started from the tests' output
# folder, with no separate application domain, and with the program's settings as its .config.
cp "$nuget"/xunit.runner.console/2.9.3/tools/net48/xunit.{console.exe,runner.reporters.net452.dll,runner.utility.net452.dll} "$out/"
cp "$out/RENNEREX.exe.config" "$out/xunit.console.exe.config"
point_settings "$out/xunit.console.exe.config"
# Each test class runs in a program of its own (fresh database, fresh server data), at most 10
# minutes: the classes share nothing. Under Mono the window system now and then hangs or crashes
# the process (GC assertion, file-dialog thumbnail thread): a class whose run fails is run once
# more from scratch, and that second run decides.
run_class() {
  work=$(mktemp -d)
  export MONO_IOMAP=all XDG_CONFIG_HOME=$work/config XDG_DATA_HOME=$work/data
  export RENNEREX_SERVER_DATA=$work/server
  mono stubs/SchoolServer/bin/Release/net48/SchoolServer.exe "$HTTP_PORT" "$SMTP_PORT" "$work/server" "$API_KEY" > "$work/server.log" 2>&1 &
  server=$!
  sleep 1
  # A class never runs against another run's server left on the same ports.
  kill -0 $server 2>/dev/null || { cat "$work/server.log"; exit 1; }
  timeout -k 10 600 mono "$out/xunit.console.exe" "$out/RENNEREX.Tests.dll" -class "RENNEREX.Tests.$1" \
    -parallel none -noshadow -noappdomain > "$work/xunit.log" 2>&1
  code=$?
  kill $server 2>/dev/null || true
  wait $server 2>/dev/null || true
  grep -a -v '^\s*at \|^GET \|^POST ' "$work/xunit.log" | grep -a -A3 '\[FAIL\]' || true
  total=$(grep -ao 'Total: [0-9]*' "$work/xunit.log" | tail -1 | grep -o '[0-9]*' || echo 0)
  failed=$(grep -ao 'Failed: [0-9]*' "$work/xunit.log" | tail -1 | grep -o '[0-9]*' || echo 0)
  errors=$(grep -ao 'Errors: [0-9]*' "$work/xunit.log" | tail -1 | grep -o '[0-9]*' || echo 0)
  skipped=$(grep -ao 'Skipped: [0-9]*' "$work/xunit.log" | tail -1 | grep -o '[0-9]*' || echo 0)
  [ "$code" -eq 0 ] && [ "$total" -gt 0 ]
}
trap 'kill $server 2>/dev/null || true' EXIT
passed=0; failures=0; ok=1
for class in $(grep -ho '^Public Class [A-Za-z_]*Tests' tests/RENNEREX.Tests/*.vb | awk '{print $3}' | sort); do
  if ! run_class "$class"; then
    echo "$class: code $code, $((total - failed - skipped)) passed, $((failed + errors)) failed; running again"
    run_class "$class" || ok=0
  fi
  [ "$total" -gt 0 ] || { ok=0; failed=1; total=1; }
  echo "$class: $((total - failed - skipped)) passed, $((failed + errors)) failed"
  passed=$((passed + total - failed - skipped)); failures=$((failures + failed + errors))
done
echo "$passed passed, $failures failed"
[ "$ok" -eq 1 ] && [ "$failures" -eq 0 ] && [ "$passed" -gt 0 ]
