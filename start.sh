#!/usr/bin/env bash
# Starts ConfiguradorGSM under Mono, under Xvfb when there is no display, with the device
# stand-in (stubs/EquipoGSM) answering on COM3 through a socat pty pair.
#   ./start.sh [signal level 0-31 that the stand-in reports]
set -euo pipefail
cd "$(dirname "$0")"

dotnet build src/ConfiguradorGSM/ConfiguradorGSM.vbproj -nologo -v q
dotnet build stubs/EquipoGSM/EquipoGSM.vbproj -nologo -v q
bin=src/ConfiguradorGSM/bin/Debug/net48

# Mono shows other processes under the name of its runtime binary. A link to the runtime named
# after the program lets Sub Main's single-instance check see a second instance.
mono=$(readlink -f "$(command -v mono)")
ln -f "$mono" "$bin/ConfiguradorGSM" 2>/dev/null || cp "$mono" "$bin/ConfiguradorGSM"

# COM3 is /dev/ttyS2; the stand-in reads and writes the other end of the pair, /tmp/equipo.
socat_pid= equipo_pid=
trap 'kill $equipo_pid $socat_pid 2>/dev/null || true' EXIT
if [ -e /dev/ttyS2 ]; then
    echo "COM3 (/dev/ttyS2) is already there: the device stand-in is not started again."
else
    rm -f /dev/ttyS2
    socat pty,raw,echo=0,link=/dev/ttyS2 pty,raw,echo=0,link=/tmp/equipo &
    socat_pid=$!
    for _ in $(seq 50); do [ -e /tmp/equipo ] && [ -e /dev/ttyS2 ] && break; sleep 0.1; done
    mono stubs/EquipoGSM/bin/Debug/net48/EquipoGSM.exe /tmp/equipo "${1:-20}" &
    equipo_pid=$!
fi

cd "$bin"
if [ -n "${DISPLAY:-}" ]; then
    ./ConfiguradorGSM ConfiguradorGSM.exe
else
    xvfb-run -a ./ConfiguradorGSM ConfiguradorGSM.exe
fi
