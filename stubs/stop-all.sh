#!/usr/bin/env bash
# Stops every stand-in server that stubs/start-all.sh started (each stubs/<Name>/stop.sh).
cd "$(dirname "$0")"
for s in */stop.sh; do
  [ -f "$s" ] && bash "$s"
done
exit 0
