#!/bin/bash
# Starts the program under mono, in its folder, with what it needs from stubs/: the serial
# line to the card reader's stand-in (socat: COM5 for the program, reader for the stand-in)
# and the member service's stand-in with its sample members.
set -euo pipefail
cd "$(dirname "$0")"
for p in src stubs/Servicio stubs/Lector; do dotnet build -nologo -v q "$p" >/dev/null; done

SERVICIO="$PWD/stubs/Servicio/bin/Debug/net48"
cd src/bin/Debug/net48
socat pty,link=COM5,raw,echo=0 pty,link=reader,raw,echo=0 &
SOCAT=$!
mono "$SERVICIO/Servicio.exe" "$SERVICIO/abonados.txt" &
SERVICIO_PID=$!
trap 'kill $SOCAT $SERVICIO_PID' EXIT
MONO_IOMAP=all mono prCALRAZO13Mv2.exe
