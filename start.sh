#!/usr/bin/env bash
# Starts the program with all it needs: PostgreSQL, the database and the SQL Server stand-in
# (stubs/services.sh), then the program under mono (in a virtual display when there is none), in its
# own folder, from which the relative paths of its settings are read.
set -euo pipefail
cd "$(dirname "$0")"
stubs/services.sh
dotnet build src/ValtatiaQuote.vbproj -nologo -v q
export MONO_IOMAP=all
cd src/bin/Debug/net48
# Under xvfb-run the virtual display lasts while a copy of the program runs, the one "Restart Now" starts too.
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a sh -c 'mono ValtatiaQuote.exe "$@"; while pgrep -f "^[^ ]*mono [^ ]*ValtatiaQuote[.]exe" >/dev/null; do sleep 1; done' sh "$@"
fi
exec mono ValtatiaQuote.exe "$@"
