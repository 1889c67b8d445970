#!/usr/bin/env bash
# Stand-in for the serial line and the cash register (devices, not rebuilt). It builds ttyfix.so
# (the LD_PRELOAD library that lets Mono's SerialPort use a pty), opens a socat pty pair in place
# of a COM port and its cable, <dir>/ttyPC for the program and <dir>/ttyECR for the register, and
# starts the register stand-in on the far end with its memory in <dir>/memoria.txt. The pids of
# both go to <dir>/pid; `kill $(cat <dir>/pid)` stops them.
#   linea.sh <dir> [serial] [revision] [S|N old hardware] [n: answer ER;n to OP]
set -e
stubs=$(cd "$(dirname "$0")" && pwd)
dir=$(mkdir -p "$1" && cd "$1" && pwd)
mkdir -p "$stubs/bin"
[ "$stubs/bin/ttyfix.so" -nt "$stubs/ttyfix.c" ] || gcc -shared -fPIC -O2 -o "$stubs/bin/ttyfix.so" "$stubs/ttyfix.c" -ldl
socat pty,raw,echo=0,link="$dir/ttyPC" pty,raw,echo=0,link="$dir/ttyECR" >/dev/null 2>&1 &
echo $! > "$dir/pid"
for _ in $(seq 50); do [ -e "$dir/ttyECR" ] && [ -e "$dir/ttyPC" ] && break; sleep 0.1; done
LD_PRELOAD="$stubs/bin/ttyfix.so" mono "$stubs/Registratore/bin/Debug/net48/Registratore.exe" \
  "$dir/ttyECR" "$dir/memoria.txt" "${2:-SF0012345678}" "${3:-REV#0215}" "${4:-N}" $5 >"$dir/registratore.log" 2>&1 &
echo $! >> "$dir/pid"
for _ in $(seq 100); do grep -q pronto "$dir/registratore.log" 2>/dev/null && break; sleep 0.1; done
