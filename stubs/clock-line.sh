#!/bin/sh
# Part of the stand-in clock (stubs/Clock): puts it on a serial line, runs the command given (ClockPIC)
# and, when that ends, ends what it started. socat makes a pair of pseudo-terminals: one is linked as
# /dev/ttyUSB0, where Mono looks for serial ports, so it is listed in ClockPIC's Configurazione tab;
# the stand-in opens the other end and prints what crosses the line.
here=$(cd "$(dirname "$0")" && pwd)
MONO_CONFIG=$("$here/mono-config.sh")
export MONO_CONFIG
socat PTY,link=/dev/ttyUSB0,raw,echo=0 PTY,link=/tmp/clockpic-ttyUSB0,raw,echo=0 &
socat=$!
trap 'kill $clock $socat 2>/dev/null' EXIT
while [ ! -e /tmp/clockpic-ttyUSB0 ]; do sleep 0.1; done
mono "$here/Clock/bin/Debug/net48/Clock.exe" /tmp/clockpic-ttyUSB0 &
clock=$!
"$@"
