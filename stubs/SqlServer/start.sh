#!/usr/bin/env bash
# Starts the SQL Server stand-in (built beforehand) on 127.0.0.1:1433 with its databases in <datadir>,
# unless something already answers there; waits until it accepts connections.
#   start.sh <datadir> [port]
set -u
DATA=${1:?usage: start.sh <datadir> [port]}
PORT=${2:-1433}
HERE="$(cd "$(dirname "$0")" && pwd)"
DLL="$HERE/bin/Debug/SqlServer.dll"
answers() { (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null; }
mkdir -p "$DATA"
DATA="$(cd "$DATA" && pwd)"
if answers; then echo "127.0.0.1:$PORT already answers"; exit 0; fi
[ -f "$DLL" ] || { echo "$DLL is missing: build stubs/SqlServer/SqlServer.csproj first" >&2; exit 1; }
nohup dotnet "$DLL" "$DATA" "$PORT" >"$DATA/sqlserver.log" 2>&1 &
echo $! >"$DATA/sqlserver.pid"
for _ in $(seq 1 100); do
  if answers; then echo "SQL Server stand-in started on 127.0.0.1:$PORT (pid $(cat "$DATA/sqlserver.pid"))"; exit 0; fi
  kill -0 "$(cat "$DATA/sqlserver.pid")" 2>/dev/null || break
  sleep 0.2
done
echo "SQL Server stand-in did not start; see $DATA/sqlserver.log" >&2
cat "$DATA/sqlserver.log" >&2
exit 1
