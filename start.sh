#!/usr/bin/env bash
# Starts the program: the main window, or the screen whose class name is given (bash start.sh xFEC1150010).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/LORVAVEXMINETRASatelitesFacturak.vbproj -nologo -v q >/dev/null
bash smtp.sh
bash stubs/PacRegistro/start.sh
bash printer.sh
export MONO_IOMAP=all
# The program reads and shows Spanish month names: without a desktop locale it runs as on a Mexican desktop.
case "${LANG:-C}" in C|C.*|POSIX) export LANG=es_MX.UTF-8 ;; esac
if [ -n "${DISPLAY:-}" ]; then exec mono src/bin/Debug/net48/eFacturasWinForms.exe "$@"; fi
# Its own Xvfb gets a small window manager, so that forms are activated as on a desktop.
exec xvfb-run -a bash -c 'openbox >/dev/null 2>&1 & exec mono src/bin/Debug/net48/eFacturasWinForms.exe "$@"' start "$@"
