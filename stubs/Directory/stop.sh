#!/usr/bin/env bash
# Stops the directory stand-in started by start.sh.
pidfile="$(cd "$(dirname "$0")" && pwd)/server.pid"
if [ -f "$pidfile" ]; then
  kill "$(cat "$pidfile")" 2>/dev/null || true
  rm -f "$pidfile"
fi
exit 0
