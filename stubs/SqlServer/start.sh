#!/usr/bin/env bash
# Builds and starts the SQL Server stand-in on 127.0.0.1:14330 with a fresh database from AlvaVia/src/Database (Schema.sql, Seed.sql).
set -e
here="$(cd "$(dirname "$0")" && pwd)"
root="$here/../.."
port=14330
bash "$here/stop.sh"
dotnet build "$here/SqlServer.csproj" -c Release -nologo -v q -o "$here/bin/out" >"$here/build.log" 2>&1 || { cat "$here/build.log"; exit 1; }
nohup dotnet "$here/bin/out/SqlServer.dll" $port "$root/AlvaVia/src/Database/Schema.sql" "$root/AlvaVia/src/Database/Seed.sql" >"$here/server.log" 2>&1 &
echo $! >"$here/server.pid"
for i in $(seq 1 120); do
  if grep -q "^listening" "$here/server.log" 2>/dev/null; then echo "SQL Server stand-in listening on 127.0.0.1:$port"; exit 0; fi
  kill -0 "$(cat "$here/server.pid")" 2>/dev/null || break
  sleep 0.5
done
cat "$here/server.log"
echo "SQL Server stand-in did not start" >&2
exit 1
