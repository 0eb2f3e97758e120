#!/usr/bin/env bash
# Starts the directory (LDAP) stand-in on 127.0.0.1:3890 with the users of users.ldif.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
port=3890
bash "$here/stop.sh"
nohup python3 "$here/directory.py" $port "$here/users.ldif" >"$here/server.log" 2>&1 &
echo $! >"$here/server.pid"
for i in $(seq 1 60); do
  if grep -q "^listening" "$here/server.log" 2>/dev/null; then echo "Directory stand-in listening on 127.0.0.1:$port"; exit 0; fi
  kill -0 "$(cat "$here/server.pid")" 2>/dev/null || break
  sleep 0.5
done
cat "$here/server.log"
echo "Directory stand-in did not start" >&2
exit 1
