#!/usr/bin/env bash
# Starts the program with all it needs: PostgreSQL, the database and the SQL Server stand-in
# (stubs/services.sh), then the program under mono (in a virtual display when there is none).
set -euo pipefail
cd "$(dirname "$0")"
stubs/services.sh
dotnet build src/ValtatiaQuote.vbproj -nologo -v q
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a mono src/bin/Debug/net48/ValtatiaQuote.exe "$@"; fi
exec mono src/bin/Debug/net48/ValtatiaQuote.exe "$@"
