#!/usr/bin/env bash
# Starts the MMB02 unit's stand-in behind a pseudo-terminal that the program lists as a serial port.
# Usage: stubs/iniciar-unidad.sh [file.sbd]; the port is PUERTO, /dev/ttyUSB90 unless set.
set -euo pipefail
aqui="$(cd "$(dirname "$0")" && pwd)"
# Mono 6.8 cannot open a pseudo-terminal as a serial port on kernels from 5.13 on without this map.
install -D -m 644 "$aqui/System.config" /etc/mono/assemblies/System/System.config
exe="$aqui/UnidadMMB02/bin/Debug/net48/UnidadMMB02.exe"
[ -f "$exe" ] || dotnet build "$aqui/UnidadMMB02" >&2
exec socat PTY,link="${PUERTO:-/dev/ttyUSB90}",raw,echo=0 EXEC:"mono $exe${1:+ $1}"
