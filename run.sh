#!/usr/bin/env bash
# Starts the stand-in servers (school sync server and mail server) on 127.0.0.1, points the
# program's address settings at them, then starts the program (under Xvfb if there is no display).
set -euo pipefail
cd "$(dirname "$0")"
. tests/local.config.sh
dotnet build stubs/SchoolServer -c Release -nologo -v q
dotnet build src -c Release -nologo -v q
exe=src/bin/Release/net48/RENNEREX.exe
point_settings "$exe.config"
data=${RENNEREX_SERVER_DATA:-$PWD/.run/server}
mkdir -p "$data"
mono stubs/SchoolServer/bin/Release/net48/SchoolServer.exe "$HTTP_PORT" "$SMTP_PORT" "$data" "$API_KEY" &
server=$!
trap 'kill $server 2>/dev/null || true' EXIT
export MONO_IOMAP=all
# The program starts in its own folder, where it finds its reports and dictionaries.
cd "$(dirname "$exe")"
if [ -n "${DISPLAY:-}" ]; then mono RENNEREX.exe; else xvfb-run -a mono RENNEREX.exe; fi
