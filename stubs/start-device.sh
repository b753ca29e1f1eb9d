#!/bin/sh
# Starts the Modbus module stand-in (modbus_slave.py) in the background on /dev/ttyUSB<N>.
#   stubs/start-device.sh TABLE [N] [ADDR] [SAVE]
# Prints the slave's pid and the LD_PRELOAD to run a part with (Mono's SerialPort needs the shim on a pty).
set -e
here=$(cd "$(dirname "$0")" && pwd)
table=$1; n=${2:-0}; addr=${3:-1}; save=$4
[ -f "$here/build/libptyshim.so" ] || { mkdir -p "$here/build"; gcc -shared -fPIC -O2 -o "$here/build/libptyshim.so" "$here/ptyshim.c" -ldl; }
python3 "$here/modbus_slave.py" --table "$table" --link "/dev/ttyUSB$n" --address "$addr" ${save:+--save "$save"} >"$here/build/slave$n.log" 2>&1 &
pid=$!
i=0; while [ ! -e "/dev/ttyUSB$n" ] && [ $i -lt 50 ]; do sleep 0.1; i=$((i+1)); done
echo "pid $pid"
echo "LD_PRELOAD=$here/build/libptyshim.so"
