#!/bin/bash
# Starts SistemaTiempos: builds it, makes the database from tiempos.sql when it is missing, and
# runs it under Mono, on a virtual display when there is none.
set -e
cd "$(dirname "$0")"
dotnet build src/SistemaTiempos.vbproj -v q -nologo
cd src/bin/Debug/net48
[ -f "$(cat ruta_BD.txt)" ] || sqlite3 "$(cat ruta_BD.txt)" < tiempos.sql
export MONO_IOMAP=all LANG=es_CR.UTF-8
if [ -n "$DISPLAY" ]; then exec mono SistemaTiempos.exe; else exec xvfb-run -a -s "-screen 0 1920x1080x24" mono SistemaTiempos.exe; fi
