#!/usr/bin/env bash
# Builds the instrument stand-in and every part with its tests, then runs the tests one project
# and one test at a time under Xvfb, with stubs/serialpty.so preloaded into Mono.
set -eu
cd "$(dirname "$0")"
root=$(pwd)
parts="001 002 003 004"
gcc -shared -fPIC -o stubs/serialpty.so stubs/serialpty.c -ldl
dotnet build -nologo -v q -c Release stubs/Instrument/Instrument.vbproj
for part in $parts; do
  dotnet build -nologo -v q -c Release ${part}_Altadex/tests/Altadex.Tests.*proj
done
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
passed=0 failed=0 status=0
for part in $parts; do
  log=$(mktemp)
  xvfb-run -a -s "-screen 0 1280x1024x24" env LD_PRELOAD="$root/stubs/serialpty.so" MONO_IOMAP=all \
    mono "$runner" ${part}_Altadex/tests/bin/Release/net48/Altadex.Tests.dll -parallel none -noshadow 2>&1 | tee "$log" || status=1
  total=$(grep -o 'Total: [0-9]*' "$log" | grep -o '[0-9]*' || echo 0)
  bad=$(( $(grep -o 'Errors: [0-9]*' "$log" | grep -o '[0-9]*' || echo 1) + $(grep -o 'Failed: [0-9]*' "$log" | grep -o '[0-9]*' || echo 1) ))
  [ "$bad" -eq 0 ] && [ "$total" -gt 0 ] || status=1
  passed=$((passed + total - bad)) failed=$((failed + bad))
  rm -f "$log"
done
echo "$passed passed, $failed failed"
exit $status
