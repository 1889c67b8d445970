#!/usr/bin/env bash
# Stand-in for the barcode scanner (a device, not rebuilt) and its serial cable: a socat pty pair,
# <dir>/ttyScanner for the program (the port set in Scanner > Configurazione scanner) and
# <dir>/ttyPistola for the scanner's side. Writing a code and a carriage return to ttyPistola is a
# scan: `printf '8001234567890\r' > <dir>/ttyPistola`. The program's SerialPort needs
# stubs/bin/ttyfix.so preloaded (stubs/linea.sh builds it), as on the register's line. socat's pid
# goes to <dir>/pid; `kill $(cat <dir>/pid)` stops it.
#   scanner.sh <dir>
set -e
dir=$(mkdir -p "$1" && cd "$1" && pwd)
socat pty,raw,echo=0,link="$dir/ttyScanner" pty,raw,echo=0,link="$dir/ttyPistola" >/dev/null 2>&1 &
echo $! > "$dir/pid"
for _ in $(seq 50); do [ -e "$dir/ttyScanner" ] && [ -e "$dir/ttyPistola" ] && break; sleep 0.1; done
