#!/usr/bin/env bash
# Stops the SQL Server stand-in that start.sh started with the same <datadir>.
#   stop.sh <datadir>
set -u
DATA=${1:?usage: stop.sh <datadir>}
PIDFILE="$DATA/sqlserver.pid"
[ -f "$PIDFILE" ] || exit 0
PID=$(cat "$PIDFILE")
if kill "$PID" 2>/dev/null; then
  for _ in $(seq 1 50); do kill -0 "$PID" 2>/dev/null || break; sleep 0.1; done
fi
rm -f "$PIDFILE"
