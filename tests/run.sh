#!/usr/bin/env bash
# Builds and runs the tests: makes the pseudo-terminal pair the port tests use (the program's end
# at /dev/ttyUSB0, the test's end in BOARD_TTY), with the modem-line shim preloaded.
set -euo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
mkdir -p "$here/build"
gcc -shared -fPIC -o "$here/build/modemlines.so" "$here/stubs/board/modemlines.c" -ldl
socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link="$here/build/test-tty" &
socat_pid=$!
trap 'kill $socat_pid 2>/dev/null' EXIT
while [ ! -e /dev/ttyUSB0 ] || [ ! -e "$here/build/test-tty" ]; do sleep 0.1; done
export BOARD_TTY="$here/build/test-tty" LD_PRELOAD="$here/build/modemlines.so" MONO_IOMAP=all
xvfb-run -a dotnet test "$here/tests/SerialWatcherApp.Tests"
