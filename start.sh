#!/usr/bin/env bash
# Starts ConfiguradorGSM under Mono, under Xvfb when there is no display.
set -euo pipefail
cd "$(dirname "$0")"

dotnet build 001_ConfiguradorGSM/src/ConfiguradorGSM.vbproj -nologo -v q
bin=001_ConfiguradorGSM/src/bin/Debug/net48

# Mono shows other processes under the name of its runtime binary. A link to the runtime named
# after the program lets Sub Main's single-instance check see a second instance.
mono=$(readlink -f "$(command -v mono)")
ln -f "$mono" "$bin/ConfiguradorGSM" 2>/dev/null || cp "$mono" "$bin/ConfiguradorGSM"

cd "$bin"
if [ -n "${DISPLAY:-}" ]; then
    exec ./ConfiguradorGSM ConfiguradorGSM.exe
else
    exec xvfb-run -a ./ConfiguradorGSM ConfiguradorGSM.exe
fi
