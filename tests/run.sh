#!/usr/bin/env bash
# Builds everything, then runs the tests under Mono with an Xvfb display, a HOME of their own
# (the registry lives below it) and an ALSA file sink, so that sound calls return. Ends with the
# line "N passed, N failed" and fails when any test fails.
set -u
cd "$(dirname "$0")/.."
bash build.sh || exit 1
runner=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
home=$(mktemp -d)
printf 'pcm.!default { type file; slave.pcm "null"; file "%s/sound.raw"; format "raw" }\n' "$home" > "$home/.asoundrc"
n=90; while [ -e "/tmp/.X$n-lock" ]; do n=$((n + 1)); done
Xvfb ":$n" -screen 0 1280x800x24 >/dev/null 2>&1 &
xvfb=$!
sleep 1
HOME=$home DISPLAY=":$n" MONO_IOMAP=all timeout 1200 mono "$runner" tests/bin/Debug/net48/Tests.dll -parallel none -noshadow "$@" | tee "$home/out.txt"
kill $xvfb
totals=$(grep -oE 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+' "$home/out.txt" | tail -n 1)
rm -rf "$home"
read -r total errors failed skipped < <(echo "$totals" | grep -oE '[0-9]+' | tr '\n' ' ')
[ -n "${total:-}" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - errors - failed - skipped)) passed, $((failed + errors)) failed"
[ "$total" -gt 0 ] && [ $((failed + errors)) -eq 0 ]
