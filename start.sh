#!/usr/bin/env bash
# Builds the program, starts the SQL Server stand-in (databases in .data/) if it is not running,
# and starts vellaLix.exe on Mono (under xvfb-run where there is no display). For this machine, as for
# an unlicensed user, the program's start ends at the licence refusal (MP_GetLic.exe's stand-in).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build 001_vellaLixUI/src/App.vbproj -nologo -v:q
dotnet build stubs/SqlServer/SqlServer.csproj -nologo -v:q
bash stubs/SqlServer/start.sh "$PWD/.data"
cd 001_vellaLixUI/src/bin/Debug
if [ -n "${DISPLAY:-}" ]; then exec mono vellaLix.exe "$@"; else exec xvfb-run -a mono vellaLix.exe "$@"; fi
