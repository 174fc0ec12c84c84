#!/usr/bin/env bash
# Starts Thief Buddy under Mono, building it first on a clean checkout; with no X display it
# starts Xvfb. Arguments go on to the program: "<FM folder>" [-startwatch]
set -eu
here=$(cd "$(dirname "$0")" && pwd)
exe="$here/src/bin/Debug/net48/Thief Buddy.exe"
[ -f "$exe" ] || bash "$here/build.sh"
if [ -z "${DISPLAY:-}" ]; then
  n=90; while [ -e "/tmp/.X$n-lock" ]; do n=$((n + 1)); done
  Xvfb ":$n" -screen 0 1280x800x24 >/dev/null 2>&1 &
  export DISPLAY=":$n"; sleep 1
fi
MONO_IOMAP=all exec mono "$exe" "$@"
