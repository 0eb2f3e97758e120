#!/usr/bin/env bash
# Builds and starts the stand-in of the remote connector (127.0.0.1:18080), the online edition (18081)
# and the merchant service (18082) in the background; returns once all three listen.
set -e
cd "$(dirname "$0")"
dotnet build Server/Server.csproj -c Release -v q -nologo >build.log 2>&1 || { cat build.log; exit 1; }
if [ -f server.pid ] && kill -0 "$(cat server.pid)" 2>/dev/null; then exit 0; fi
nohup mono Server/bin/Release/net48/AccountingHostServer.exe >server.log 2>&1 &
echo $! > server.pid
for i in $(seq 1 60); do
  if (exec 3<>/dev/tcp/127.0.0.1/18080) 2>/dev/null && (exec 3<>/dev/tcp/127.0.0.1/18081) 2>/dev/null && (exec 3<>/dev/tcp/127.0.0.1/18082) 2>/dev/null; then
    exit 0
  fi
  sleep 0.5
done
echo "AccountingHost stand-in did not start:"; cat server.log; exit 1
