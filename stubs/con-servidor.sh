#!/usr/bin/env bash
# Runs a command beside the stand-ins of this machine (README): builds the solution, starts
# ServidorPropuestas (the web service and central file server) on 127.0.0.1:8765 with the folder
# /tmp/ServidorPropuestas and its SQLite database propuestas.db (src/schema.sql applied), puts the
# rar.exe stand-in on PATH, runs the command, and stops the server when the command ends.
set -u
raiz=$(cd "$(dirname "$0")/.." && pwd)
servidor=/tmp/ServidorPropuestas
dotnet build "$raiz/UpdaterEnvioUnico.slnx" -v q -nologo || exit 1
mkdir -p "$servidor"
sqlite3 "$servidor/propuestas.db" < "$raiz/src/schema.sql" || exit 1
chmod +x "$raiz/stubs/rar/bin/Debug/net48/rar.exe" "$raiz/stubs/Propuestas/bin/Debug/net48/Propuestas.exe"
export PATH="$raiz/stubs/rar/bin/Debug/net48:$PATH"
mono "$raiz/stubs/ServidorPropuestas/bin/Debug/net48/ServidorPropuestas.exe" "$servidor" &
pid=$!
for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/8765) 2>/dev/null && break; sleep 0.2; done
"$@"
rc=$?
kill "$pid"
exit $rc
