#!/usr/bin/env bash
# Starts BelveTo as a user would, on the user's X display, with the register stand-in attached:
# stubs/linea.sh opens the pty pair and starts the register (its memory in
# ./registro/memoria.txt, kept between runs); type the port printed below in BelveTo's port box.
# BelveTo's own files ("C:\BelveTo\...") go in this folder. The arguments, if any, are the
# register's serial (its first two letters are the model's: SF for SF-EP80, EP for ONE, CT for
# ZERO7, ...), revision, old hardware flag and error, as linea.sh takes them.
here=$(cd "$(dirname "$0")" && pwd)
exe="$here/BelveTo/src/bin/Debug/net48/BelveTo.exe"
[ -e "$exe" ] || dotnet build "$here/Progetto.slnx" -nologo -v q || exit 1
"$here/stubs/linea.sh" registro "$@" || exit 1
trap 'kill $(cat registro/pid)' EXIT
echo "Porta del registratore: $PWD/registro/ttyPC"
LD_PRELOAD="$here/stubs/bin/ttyfix.so" mono "$exe"
