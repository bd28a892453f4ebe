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
cp "$out/RENNEREX.exe.config" "$out/RENNEREX.Tests.dll.config"
point_settings "$out/RENNEREX.Tests.dll.config"
work=$(mktemp -d)
export MONO_IOMAP=all XDG_CONFIG_HOME=$work/config XDG_DATA_HOME=$work/data
export RENNEREX_SERVER_DATA=$work/server
mono stubs/SchoolServer/bin/Release/net48/SchoolServer.exe "$HTTP_PORT" "$SMTP_PORT" "$work/server" "$API_KEY" &
server=$!
trap 'kill $server 2>/dev/null || true' EXIT
sleep 1
set +e
# Mono reads application settings from the entry assembly's config only (in a test AppDomain it
# falls back to the compiled defaults, the outside addresses): the runner runs from $out, in the
# default domain, with the pointed config as its own.
cp "$nuget"/xunit.runner.console/2.9.3/tools/net48/xunit.{console.exe,runner.utility.net452.dll,runner.reporters.net452.dll} "$out/"
cp "$out/RENNEREX.Tests.dll.config" "$out/xunit.console.exe.config"
mono "$out/xunit.console.exe" "$out/RENNEREX.Tests.dll" -parallel none -noshadow -appdomains denied 2>&1 | tee "$work/xunit.log"
code=${PIPESTATUS[0]}
set -e
total=$(grep -o 'Total: [0-9]*' "$work/xunit.log" | tail -1 | grep -o '[0-9]*' || echo 0)
failed=$(grep -o 'Failed: [0-9]*' "$work/xunit.log" | tail -1 | grep -o '[0-9]*' || echo 0)
errors=$(grep -o 'Errors: [0-9]*' "$work/xunit.log" | tail -1 | grep -o '[0-9]*' || echo 0)
skipped=$(grep -o 'Skipped: [0-9]*' "$work/xunit.log" | tail -1 | grep -o '[0-9]*' || echo 0)
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[ "$code" -eq 0 ] && [ "$total" -gt 0 ]
