#!/usr/bin/env bash
# Builds the program, starts the SQL Server stand-in (databases in .data/) if it is not running,
# makes the database on first run, and starts vellaLix.exe on Mono (under xvfb-run where there is
# no display). For this machine, as for an unlicensed user, the program's start ends at the licence
# refusal (MP_GetLic.exe's stand-in).
#   VELLALIX_SQLSERVER  the server the program is set to: 127.0.0.1 (port 1433) or 127.0.0.1,PORT
#   MONO_REGISTRY_PATH  the machine registry (HKLM), where the settings go first: .data/registry
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
export MONO_REGISTRY_PATH="${MONO_REGISTRY_PATH:-$PWD/.data/registry}"
SERVER="${VELLALIX_SQLSERVER:-127.0.0.1}"
PORT=1433; [[ "$SERVER" == *,* ]] && PORT="${SERVER#*,}"
DB=vellaLix
dotnet build 001_vellaLixUI/src/App.vbproj -nologo -v:q
dotnet build stubs/SqlServer/SqlServer.csproj -nologo -v:q
bash stubs/SqlServer/start.sh "$PWD/.data" "$PORT"
cd 001_vellaLixUI/src/bin/Debug
# First run: MPSettings.exe writes the database settings (pointing at this machine), makes the
# database with the schema script (MPNetworkDBUpdater.exe) and adds the first role and user.
if [ ! -f "../../../../.data/${DB,,}.mdf.sqlite" ]; then
  mono MPSettings.exe /newdatabase "$SERVER" "$DB" "$DB" "$DB"
  echo "Database $DB made on $SERVER"
fi
if [ -n "${DISPLAY:-}" ]; then exec mono vellaLix.exe "$@"; else exec xvfb-run -a mono vellaLix.exe "$@"; fi
