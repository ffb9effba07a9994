#!/usr/bin/env bash
# Starts the PAC registration stand-in (server.py) on 127.0.0.1:2527, where App.config's Ecodex
# endpoints point, unless one already listens there.
set -euo pipefail
if ! (exec 3<>/dev/tcp/127.0.0.1/2527) 2>/dev/null; then
  nohup /usr/bin/python3 "$(dirname "$0")/server.py" 2527 >/dev/null 2>&1 &
  for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/2527) 2>/dev/null && break; sleep 0.1; done
fi
