#!/usr/bin/env bash
# Starts the local SMTP server the program's mail settings point at (127.0.0.1:2525, table ESTUDER_CONFIGURATION),
# unless one already listens there: Debian's aiosmtpd writes each message it receives into the maildir
# ${EFACTURAS_MAIL:-/tmp/efacturas/mail} (new/ holds one file a message).
set -euo pipefail
dir="${EFACTURAS_MAIL:-/tmp/efacturas/mail}"
mkdir -p "$dir"/{tmp,new,cur}
if ! (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null; then
  nohup /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox "$dir" >/dev/null 2>&1 &
  for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null && break; sleep 0.1; done
fi
