#!/usr/bin/env bash
# Builds everything, then runs all the tests under Mono on an X display of their own (Xvfb with a
# window manager and a system tray), with a fresh HOME, so that SymeTec starts on a fresh trial.
set -euo pipefail
cd "$(dirname "$0")"
./build.sh
runner="$(dotnet nuget locals global-packages -l | sed 's/^[^:]*: *//')/xunit.runner.console/2.9.3/tools/net472"

n=90
while [ -e /tmp/.X$n-lock ]; do n=$((n + 1)); done
export DISPLAY=:$n
Xvfb "$DISPLAY" -screen 0 1280x1024x24 >/dev/null 2>&1 &
xvfb=$!
sleep 1
openbox >/dev/null 2>&1 &
wm=$!
# A system tray, as a desktop has: the program's tray icon docks there.
trayer --edge bottom --align right --SetDockType false >/dev/null 2>&1 &
tray=$!
home=$(mktemp -d)
trap 'kill $tray $wm $xvfb 2>/dev/null; rm -rf "$home"' EXIT
export HOME="$home" MONO_IOMAP=all

total=0; failed=0; skipped=0
for dll in */tests/bin/Debug/net48/*.Tests.dll; do
  dir=$(dirname "$dll")
  # The program's folder (Application.StartupPath) is the runner's: a copy sits beside the tests.
  cp "$runner"/* "$dir"/
  out=$(mono "$dir/xunit.console.exe" "$dll" -noshadow 2>&1) || true
  echo "$out"
  line=$(echo "$out" | grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' | tail -1)
  if [ -z "$line" ]; then failed=$((failed + 1)); continue; fi
  read -r t e f s <<< "$(echo "$line" | tr -cs '0-9' ' ')"
  total=$((total + t)); failed=$((failed + e + f)); skipped=$((skipped + s))
done
echo "$((total - failed - skipped)) passed, $failed failed, $skipped skipped"
[ "$failed" -eq 0 ]
