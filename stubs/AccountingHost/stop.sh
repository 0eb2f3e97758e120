#!/usr/bin/env bash
# Stops the stand-in started by start.sh.
cd "$(dirname "$0")"
if [ -f server.pid ]; then kill "$(cat server.pid)" 2>/dev/null; rm -f server.pid; fi
exit 0
