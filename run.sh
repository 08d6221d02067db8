#!/usr/bin/env bash
# The README's start command: builds the program if needed, starts the time and METAR stand-in
# servers on loopback and starts INSTRUCTOR STATION under Mono, as a user would.
set -u
cd "$(dirname "$0")"
exe=src/bin/Release/net48/INSTRUCTORSTATION.exe
[ -f "$exe" ] || dotnet build src/INSTRUCTORSTATION.vbproj -c Release -nologo -v q || exit 1
[ -f stubs/daytime/bin/Release/net48/daytime.exe ] || dotnet build stubs/daytime/daytime.vbproj -c Release -nologo -v q
[ -f stubs/metar/bin/Release/net48/metar.exe ] || dotnet build stubs/metar/metar.vbproj -c Release -nologo -v q
mono stubs/daytime/bin/Release/net48/daytime.exe 13013 & day=$!
mono stubs/metar/bin/Release/net48/metar.exe 13080 & met=$!
trap 'kill $day $met 2>/dev/null' EXIT
# The time-server hosts are a setting: point it at the stand-in on this machine.
sed -i 's|<value>time.nist.gov,time-a.nist.gov,time-b.nist.gov</value>|<value>127.0.0.1:13013</value>|' "$exe.config"
cd "$(dirname "$exe")" && MONO_IOMAP=all http_proxy=http://127.0.0.1:13080 mono INSTRUCTORSTATION.exe "$@"
