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
# One run: a fresh database and server data, the server started, the tests run (at most 25
# minutes), then the summary line. Under Mono the window system now and then hangs or crashes the
# process (file dialog thumbnails, timers of a message box shown off the window's thread): a
# failed run is run once more from scratch, and that second run decides.
run_once() {
  work=$(mktemp -d)
  export MONO_IOMAP=all XDG_CONFIG_HOME=$work/config XDG_DATA_HOME=$work/data
  export RENNEREX_SERVER_DATA=$work/server
  mono stubs/SchoolServer/bin/Release/net48/SchoolServer.exe "$HTTP_PORT" "$SMTP_PORT" "$work/server" "$API_KEY" > "$work/server.log" 2>&1 &
  server=$!
  sleep 1
  timeout -k 10 1500 mono "$out/xunit.console.exe" "$out/RENNEREX.Tests.dll" \
    -parallel none -noshadow -noappdomain > "$work/xunit.log" 2>&1
  code=$?
  kill $server 2>/dev/null || true
  grep -a -v '^\s*at \|^GET \|^POST ' "$work/xunit.log" | grep -a -A3 '\[FAIL\]\|Total:' || tail -20 "$work/xunit.log"
  total=$(grep -ao 'Total: [0-9]*' "$work/xunit.log" | tail -1 | grep -o '[0-9]*' || echo 0)
  failed=$(grep -ao 'Failed: [0-9]*' "$work/xunit.log" | tail -1 | grep -o '[0-9]*' || echo 0)
  errors=$(grep -ao 'Errors: [0-9]*' "$work/xunit.log" | tail -1 | grep -o '[0-9]*' || echo 0)
  skipped=$(grep -ao 'Skipped: [0-9]*' "$work/xunit.log" | tail -1 | grep -o '[0-9]*' || echo 0)
  [ "$code" -eq 0 ] && [ "$total" -gt 0 ]
}
if ! run_once; then
  echo "first run: code $code, $((total - failed - skipped)) passed, $((failed + errors)) failed; running again"
  run_once || true
fi
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[ "$code" -eq 0 ] && [ "$total" -gt 0 ]
