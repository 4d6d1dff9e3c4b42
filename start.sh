#!/usr/bin/env bash
# The start command (README): opens the updater in its working folder, src/bin/Debug/net48, with
# the shipped configP.txt, beside the stand-ins (stubs/con-servidor.sh). It publishes in the
# server's folder the same configP.txt and the package Propuestas.zip (the program stand-in,
# stubs/Propuestas) and sets the version row to the package's date. An argument, if given, is
# written as opciones into the local configP.txt: "0" updates at start, any other value shows
# the window with Reparar and Abrir Propuestas.
set -eu
raiz=$(cd "$(dirname "$0")" && pwd)
# The rest runs inside con-servidor.sh, once it has built the solution, applied the schema and
# started the server.
if [ -z "${CON_SERVIDOR:-}" ]; then CON_SERVIDOR=1 exec bash "$raiz/stubs/con-servidor.sh" bash "$raiz/start.sh" "$@"; fi
servidor=/tmp/ServidorPropuestas
programa=$raiz/stubs/Propuestas/bin/Debug/net48/Propuestas.exe
cp "$raiz/src/configP.txt" "$servidor/configP.txt"
if [ ! -e "$servidor/Propuestas.zip" ] || [ "$programa" -nt "$servidor/Propuestas.zip" ]; then
  bsdtar -a -cf "$servidor/Propuestas.zip" -C "$(dirname "$programa")" Propuestas.exe
fi
sqlite3 "$servidor/propuestas.db" "delete from version; insert into version values ($(date -r "$servidor/Propuestas.zip" +%Y%m%d%H%M));"
cd "$raiz/src/bin/Debug/net48"
cp "$raiz/src/configP.txt" configP.txt
if [ $# -gt 0 ]; then sed -i "/^configP.txt$/{n;s/.*/$1/}" configP.txt; fi
mono UpdaterEnvioUnico.exe
