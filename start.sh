#!/usr/bin/env bash
# Builds the program, lays the helper stand-ins where it starts them, and starts it from that
# folder (under Xvfb where there is no display).
set -e
cd "$(dirname "$0")"
dotnet build src -o build/app --nologo -v q
bash stubs/helper/lay.sh build/app
cd build/app
[ -n "${DISPLAY:-}" ] || x="xvfb-run -a"
MONO_IOMAP=all exec ${x:-} mono BrateRio.exe
