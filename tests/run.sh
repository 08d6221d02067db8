#!/usr/bin/env bash
# The README's test command: builds the program, its stand-ins and the tests, starts the stand-in
# servers on loopback, runs each test class in a Mono process of its own (each starts the program
# anew, inside the demo's three minutes) and ends with the line "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
if ! dotnet build tests/INSTRUCTORSTATION.Tests.vbproj -c Release -nologo -v q; then echo "0 passed, 1 failed"; exit 1; fi
out=tests/bin/Release/net48
cp -f ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/* "$out/"
mono stubs/daytime/bin/Release/net48/daytime.exe 13013 & day=$!
mono stubs/metar/bin/Release/net48/metar.exe 13080 & met=$!
trap 'kill $day $met 2>/dev/null' EXIT
sleep 1
rm -rf "$out/results"; mkdir -p "$out/results"
for class in $(grep -ho "^Public Class [A-Za-z0-9_]*" tests/*.vb | awk '{print $3}' | sort -u); do
  rm -rf ~/.local/share/.NET\ Foundation/xunit.console.exe_*   # each class starts from the default settings
  (cd "$out" && http_proxy=http://127.0.0.1:13080 timeout 400 mono xunit.console.exe INSTRUCTORSTATION.Tests.dll -noappdomain -parallel none \
     -class "INSTRUCTORSTATION.Tests.$class" -xml "results/$class.xml" -nologo) || true
  [ -f "$out/results/$class.xml" ] || echo "$class: no result" | tee -a "$out/results/missing.txt"
done
python3 - "$out/results" <<'PY'
import glob, os, sys, xml.etree.ElementTree as ET
p = f = 0
for x in glob.glob(sys.argv[1] + "/*.xml"):
    for a in ET.parse(x).getroot().iter("assembly"):
        p += int(a.get("passed", 0)); f += int(a.get("failed", 0)) + int(a.get("errors", 0))
m = sys.argv[1] + "/missing.txt"
if os.path.exists(m): f += len(open(m).readlines())
print(f"{p} passed, {f} failed")
sys.exit(1 if f or not p else 0)
PY
