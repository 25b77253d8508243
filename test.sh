#!/usr/bin/env bash
# Builds the program, the helper stand-in and the tests, then runs the tests under Xvfb in a
# network namespace of their own, where the picker's server addresses (203.0.113.0/24) sit on
# loopback and 198.51.100.0/24 is routed there unanswered, so no test reaches another machine.
# Ends every helper the tests left running.
set -e
cd "$(dirname "$0")"
dotnet build tests --nologo -v q
bash stubs/helper/lay.sh build/app
status=0
unshare -n sh -c 'ip link set lo up && ip addr add 203.0.113.0/24 dev lo && ip route add 198.51.100.0/24 dev lo &&
  MONO_IOMAP=all xvfb-run -a dotnet test tests --no-build -- xUnit.ShadowCopy=false' || status=$?
pkill -f "$PWD/build/" || true
exit $status
