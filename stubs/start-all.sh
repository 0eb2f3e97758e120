#!/usr/bin/env bash
# Builds and starts every stand-in server of stubs/ (each stubs/<Name>/start.sh) on 127.0.0.1.
set -e
cd "$(dirname "$0")"
for s in */start.sh; do
  [ -f "$s" ] && bash "$s"
done
exit 0
