#!/usr/bin/env bash
# Builds the program and its tests, runs the tests under Mono inside Xvfb, and prints
# "N passed, N failed". Needs mono-complete, xvfb, socat, gcc and fonts-liberation (see .ci/run).
set -uo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all FONTCONFIG_FILE="$PWD/fonts.conf"
dotnet build tests/CommanderTerminalVBNET.Tests.vbproj -nologo -v q || exit 1
gcc -shared -fPIC -o stubs/ptyshim/ptyshim.so stubs/ptyshim/ptyshim.c -ldl || exit 1
console="${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe"
out=$(mktemp)
run() {
  timeout 1200 xvfb-run -a -s "-screen 0 1280x1024x24" env LD_PRELOAD="$PWD/stubs/ptyshim/ptyshim.so" mono "$console" tests/bin/Debug/net48/CommanderTerminalVBNET.Tests.dll \
    --inprocess --noresult --labels=Before 2>&1 | tee "$out"
}
run
# Now and then the X layer fails under Mono (Xlib aborts with "[xcb] Unknown sequence number", or
# Xvfb is not up yet): the whole run is made once more, and only then.
if grep -qE '^\[xcb\]|Could not open display' "$out"; then echo "X failed: running the tests again"; run; fi
summary=$(grep -m1 -E '^\s*Test Count:' "$out")
passed=$(sed -nE 's/.*Passed: ([0-9]+).*/\1/p' <<< "$summary")
failed=$(sed -nE 's/.*Failed: ([0-9]+).*/\1/p' <<< "$summary")
rm -f "$out"
echo "${passed:-0} passed, ${failed:-1} failed"
[ -n "$summary" ] && [ "${failed:-1}" -eq 0 ] && [ "${passed:-0}" -gt 0 ]
