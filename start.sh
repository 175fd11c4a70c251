#!/usr/bin/env bash
# Starts the controller device stand-in for a model (default HAT600PS) and the program beside it.
# USB and TCP/IP reach the stand-in at once; a serial cable is a socat pseudo-terminal pair whose program
# end is $SERIAL_PORT (default /dev/ttyUSB0), listed in the program's port box.
# Usage: ./start.sh [MODEL]    (build first: dotnet build HAT600P.slnx)
set -eu
cd "$(dirname "$0")"
model=${1:-HAT600PS}
port=${SERIAL_PORT:-/dev/ttyUSB0}
[ -f stubs/SerialLines/ptylines.so ] || gcc -shared -fPIC -o stubs/SerialLines/ptylines.so stubs/SerialLines/ptylines.c -ldl
socat pty,raw,echo=0,link=/tmp/hat600p-device pty,raw,echo=0,link="$port" &
cable=$!
sleep 0.5
mono stubs/DeviceStandIn/bin/Debug/DeviceStandIn.exe --model "$model" --serial /tmp/hat600p-device &
device=$!
trap 'kill $device $cable 2>/dev/null' EXIT
sleep 1
run=(env MONO_IOMAP=all LD_PRELOAD="$PWD/stubs/SerialLines/ptylines.so" mono HAT600P/src/bin/Debug/HAT600P.exe)
if [ -n "${DISPLAY:-}" ]; then "${run[@]}"; else xvfb-run -a -s "-screen 0 1280x900x24" "${run[@]}"; fi
