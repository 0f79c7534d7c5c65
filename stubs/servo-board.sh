#!/usr/bin/env bash
# Stand-in for the servo controller board and its RS232 line. Builds the stand-in, makes a
# pseudo-terminal pair with socat (the program's end linked as $SERVO_PORT, /dev/ttyACM0 by
# default), starts the controller (ServoBoard.vb) on the other end, printing to the terminal and
# to $SERVO_LOG, runs the given command with modemlines.so preloaded, then stops the line and
# the controller.
# Use: bash stubs/servo-board.sh COMMAND [ARGUMENTS...]
set -eu
here=$(cd "$(dirname "$0")" && pwd)
export SERVO_PORT=${SERVO_PORT:-/dev/ttyACM0}
export SERVO_LOG=${SERVO_LOG:-/tmp/servo-board.log}
board=$(mktemp -u /tmp/servo-board.XXXXXX)

mkdir -p "$here/bin"
gcc -shared -fPIC -o "$here/bin/modemlines.so" "$here/modemlines.c" -ldl
dotnet build "$here/ServoBoard.vbproj" -nologo -v q

socat pty,link="$SERVO_PORT",raw,echo=0 pty,link="$board",raw,echo=0 &
line=$!
trap 'kill ${controller:-} $line 2>/dev/null' EXIT
while [ ! -e "$SERVO_PORT" ] || [ ! -e "$board" ]; do kill -0 $line; sleep 0.1; done
# Holds the program's end open, so the line outlives each Disconnect.
exec 3<>"$SERVO_PORT"
mono "$here/bin/Debug/net48/ServoBoard.exe" "$board" > >(tee "$SERVO_LOG") &
controller=$!

LD_PRELOAD="$here/bin/modemlines.so" "$@"
