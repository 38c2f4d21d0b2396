#!/usr/bin/env bash
# Starts what the program and its tests need, and is safe to run again:
#  1. PostgreSQL (the installed cluster), with a superuser role for this OS user;
#  2. the database $DATABASE (default cyrofenquotationsystem), made from src/Database/*.sql in name order
#     when it is missing (made anew when FRESH is set, as the tests' database is);
#  3. the SQL Server stand-in (stubs/SqlServer) on 127.0.0.1:$SQLSERVER_PORT (default 1433), built if
#     needed and started in the background (log: stubs/SqlServer/out/sqlserver-<port>.log) unless
#     something already answers on that port;
#  4. the licence server stand-in (stubs/LicenceServer), refusing every request, on 127.0.0.1:$LICENCE_PORT
#     (default 14380, App.config's LicenceServer), the same way (log: stubs/LicenceServer/out/).
set -euo pipefail
root="$(cd "$(dirname "$0")/.." && pwd)"
port="${SQLSERVER_PORT:-1433}"
db="${DATABASE:-cyrofenquotationsystem}"
user="$(id -un)"
export PGOPTIONS="--client-min-messages=warning"

ver="$(ls /usr/lib/postgresql | sort -n | tail -1)"
pg_lsclusters -h | grep -q "^$ver main .* online" || pg_ctlcluster "$ver" main start
for _ in $(seq 60); do pg_isready -q && break; sleep 0.5; done
su postgres -c "psql -tAc \"SELECT 1 FROM pg_roles WHERE rolname = '$user'\"" | grep -q 1 ||
  su postgres -c "createuser -s $user"

[ -n "${FRESH:-}" ] && psql -q -d postgres -c "DROP DATABASE IF EXISTS $db WITH (FORCE)"
if [ -z "$(psql -d postgres -tAc "SELECT 1 FROM pg_database WHERE datname = '$db'")" ]; then
  psql -q -d postgres -c "CREATE DATABASE $db"
  for f in "$root"/src/Database/*.sql; do psql -q -v ON_ERROR_STOP=1 -d "$db" -f "$f" >/dev/null; done
fi

answers() { (exec 3<>"/dev/tcp/127.0.0.1/${1:-$port}") 2>/dev/null; }
if ! answers; then
  out="$root/stubs/SqlServer/out"
  if [ ! -f "$out/SqlServer.dll" ] || [ -n "$(find "$root/stubs/SqlServer" -maxdepth 1 -newer "$out/SqlServer.dll" -name '*.vb*')" ]; then
    dotnet build "$root/stubs/SqlServer/SqlServer.vbproj" -c Release -o "$out" -nologo -v q >/dev/null
  fi
  nohup dotnet "$out/SqlServer.dll" "$port" </dev/null >>"$out/sqlserver-$port.log" 2>&1 &
  for _ in $(seq 60); do answers && break; sleep 0.5; done
  answers || { echo "SQL Server stand-in did not start; see $out/sqlserver-$port.log" >&2; exit 1; }
fi

lport="${LICENCE_PORT:-14380}"
if ! answers "$lport"; then
  lout="$root/stubs/LicenceServer/out"
  if [ ! -f "$lout/LicenceServer.dll" ] || [ -n "$(find "$root/stubs/LicenceServer" -maxdepth 1 -newer "$lout/LicenceServer.dll" -name '*.vb*')" ]; then
    dotnet build "$root/stubs/LicenceServer/LicenceServer.vbproj" -c Release -o "$lout" -nologo -v q >/dev/null
  fi
  nohup dotnet "$lout/LicenceServer.dll" "$lport" </dev/null >>"$lout/licenceserver-$lport.log" 2>&1 &
  for _ in $(seq 60); do answers "$lport" && break; sleep 0.5; done
  answers "$lport" || { echo "Licence server stand-in did not start; see $lout/licenceserver-$lport.log" >&2; exit 1; }
fi
