#!/usr/bin/env bash
# Makes the stand-in database FOLDER/meso43.db afresh (src/schema.sql, stubs/seed.sql and a criteria
# row for this user, module 1, file 100) and starts the register stand-in (port 8043) and the
# SQL Server stand-in (port 14330 on that file) in the background; their pids go to FOLDER/stubs.pid.
# Usage: bash stubs/start.sh [FOLDER]   (default src/bin/Debug/net48)
set -u
cd "$(dirname "$0")/.."
dir=$(realpath -m "${1:-src/bin/Debug/net48}")
for p in SqlServer MesoService; do
  [ -f stubs/$p/bin/Debug/net48/$p.exe ] || dotnet build -nologo -v q stubs/$p/$p.vbproj || exit 1
done
[ -f "$dir/stubs.pid" ] && kill $(cat "$dir/stubs.pid") 2>/dev/null && sleep 1
mkdir -p "$dir" && rm -f "$dir/meso43.db"
{ cat src/schema.sql stubs/seed.sql
  echo "insert into tmp_meso_kriterien (pcname, modul, akte, nutzer, aktenzeichen, abfragegrund)" \
       "values ('$(whoami | tr a-z A-Z)', 1, 100, 'Sachbearbeiter', 'AZ 100', 'Wohngeldantrag');"
} | sqlite3 "$dir/meso43.db" || exit 1
mono stubs/MesoService/bin/Debug/net48/MesoService.exe 8043 >"$dir/MesoService.log" 2>&1 &
echo $! >"$dir/stubs.pid"
mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe 14330 "$dir/meso43.db" MESO meso >"$dir/SqlServer.log" 2>&1 &
echo $! >>"$dir/stubs.pid"
for i in $(seq 100); do
  : 2>/dev/null 3<>/dev/tcp/127.0.0.1/8043 && : 2>/dev/null 3<>/dev/tcp/127.0.0.1/14330 && exit 0
  sleep 0.2
done
echo "start.sh: the stand-ins do not answer on 8043 and 14330" >&2
exit 1
