#!/usr/bin/env bash
# Installs Mono, Xvfb and libgdiplus when they are missing (as root), then builds Thief Buddy,
# the stand-ins in stubs/ and the tests.
set -eu
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null || ! ldconfig -p | grep -q libgdiplus; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb libgdiplus
fi
dotnet build tests/Tests.vbproj -nologo -v q
