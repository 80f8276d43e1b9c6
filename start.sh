#!/usr/bin/env bash
# Starts the program as a user runs it: builds it, puts the board stand-in on one end of a
# pseudo-terminal pair and the program, with the modem-line shim, on the other end (PORT), in the
# working folder run/ (config.info, commands.txt, license.swalic). Needs an X display.
set -e
here=$(cd "$(dirname "$0")" && pwd)
port=${PORT:-/dev/ttyUSB0}
mkdir -p "$here/run" "$here/build"
dotnet build "$here/src/SerialWatcherApp.vbproj" -nologo -v q -o "$here/build/app"
dotnet build "$here/stubs/board/Board.vbproj" -nologo -v q -o "$here/build/board"
gcc -shared -fPIC -o "$here/build/modemlines.so" "$here/stubs/board/modemlines.c" -ldl

socat pty,raw,echo=0,link="$port" pty,raw,echo=0,link="$here/build/board-tty" &
socat_pid=$!
trap 'kill $board_pid $socat_pid 2>/dev/null' EXIT
while [ ! -e "$port" ] || [ ! -e "$here/build/board-tty" ]; do sleep 0.1; done
mono "$here/build/board/Board.exe" "$here/build/board-tty" &
board_pid=$!

cd "$here/run"
LD_PRELOAD="$here/build/modemlines.so" MONO_IOMAP=all SWA_STARTED_BY=$$ mono "$here/build/app/SerialWatcherApp.exe"
# A restart (Restart Application, loading or deleting the licence) ends the program and starts a
# new one with the same environment; the board and the port stay until the last of them exits.
while grep -qsxzF "SWA_STARTED_BY=$$" /proc/[0-9]*/environ; do sleep 1; done
