#!/usr/bin/env bash
# Starts the local print server, unless it runs: Debian's CUPS with its PDF virtual printer "PDF"
# (printer-driver-cups-pdf), which Mono's System.Drawing lists as an installed printer (xFEC830010 reads them).
# Where CUPS is not installed, or can't be started, it does nothing.
command -v cupsd >/dev/null || exit 0
running() { lpstat -r 2>/dev/null | grep -q "is running"; }
running || { cupsd; for _ in $(seq 50); do running && break; sleep 0.1; done; }
lpstat -v PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_noopt.ppd 2>/dev/null
exit 0
