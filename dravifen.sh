#!/usr/bin/env bash
# Starts DraviFen as a user would, with the stand-ins attached: stubs/linea.sh opens the pty pair
# and starts the register stand-in (its memory in ./registro/memoria.txt, kept between runs),
# then DraviFen runs in this folder with the switches given and the pty as its port.
here=$(cd "$(dirname "$0")" && pwd)
exe="$here/DraviFen/src/bin/Debug/net48/DraviFen.exe"
[ -e "$exe" ] || dotnet build "$here/Progetto.slnx" -nologo -v q || exit 1
[ $# -gt 0 ] || exec mono "$exe"
"$here/stubs/linea.sh" registro || exit 1
trap 'kill $(cat registro/pid)' EXIT
LD_PRELOAD="$here/stubs/bin/ttyfix.so" mono "$exe" /P:"$PWD/registro/ttyPC" "$@"
