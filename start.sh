#!/usr/bin/env bash
# Starts the program: the main window, or the screen whose class name is given (bash start.sh xFEC1150010).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/LORVAVEXMINETRASatelitesFacturak.vbproj -nologo -v q >/dev/null
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then exec mono src/bin/Debug/net48/eFacturasWinForms.exe "$@"; fi
exec xvfb-run -a mono src/bin/Debug/net48/eFacturasWinForms.exe "$@"
