#!/usr/bin/env bash
# Starts the quoting program on the current DISPLAY inside the loopback-only network namespace
# "quoting", starting the SQL Server stand-in there first when it is not running. Needs root.
set -e
cd "$(dirname "$0")"
dotnet build src/App.vbproj -nologo -v q
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q
if ! ip netns list | grep -qw quoting; then
  ip netns add quoting
  ip netns exec quoting ip link set lo up
fi
mkdir -p /etc/netns/quoting
printf "127.0.0.1 localhost %s\n" "$(hostname)" > /etc/netns/quoting/hosts
data="${QUOTING_DATA:-$HOME/.local/share/quoting-sqlserver}"
if ! ip netns exec quoting bash -c 'exec 3<>/dev/tcp/127.0.0.1/1433' 2>/dev/null; then
  mkdir -p "$data"
  ip netns exec quoting setsid mono stubs/SqlServer/bin/Debug/net48/SqlServerStandIn.exe --data "$data" > "$data/server.log" 2>&1 &
  for i in $(seq 50); do ip netns exec quoting bash -c 'exec 3<>/dev/tcp/127.0.0.1/1433' 2>/dev/null && break; sleep 0.2; done
fi
cd src/bin/Debug/net48
MONO_IOMAP=all exec ip netns exec quoting mono App.exe
