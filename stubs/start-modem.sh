#!/bin/sh
# Starts the GSM module stand-in of Easy Z-GPRS (modem_zgprs.py) in the background on /dev/ttyUSB<N>.
#   stubs/start-modem.sh [N] [FILES] [SAVE]
# FILES seeds the module's files (e.g. ~/Dratefen/Easy-Z-GPRS/App/a1/default). Prints the pid and the LD_PRELOAD to
# run the part with (Mono's SerialPort needs the shim on a pty).
set -e
here=$(cd "$(dirname "$0")" && pwd)
n=${1:-7}; files=$2; save=$3
[ -f "$here/build/libptyshim.so" ] || { mkdir -p "$here/build"; gcc -shared -fPIC -O2 -o "$here/build/libptyshim.so" "$here/ptyshim.c" -ldl; }
python3 "$here/modem_zgprs.py" --link "/dev/ttyUSB$n" ${files:+--files "$files"} ${save:+--save "$save"} >"$here/build/modem$n.log" 2>&1 &
pid=$!
i=0; while [ ! -e "/dev/ttyUSB$n" ] && [ $i -lt 50 ]; do sleep 0.1; i=$((i+1)); done
echo "pid $pid"
echo "LD_PRELOAD=$here/build/libptyshim.so"
