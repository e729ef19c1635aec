#!/usr/bin/env bash
# Starts ELVIVEX under Mono: builds it, creates the database on first use, and starts Xvfb when there is no display.
# ELVIVEX_DB names another database (default elvivex); arguments go to the program.
set -euo pipefail
cd "$(dirname "$0")"
# The program reads and writes dates and numbers as its German users' Windows does (day first, decimal comma).
export LANG=de_DE.UTF-8
dotnet build ELVIVEX/src/ELVIVEX.vbproj -nologo -v q
ver=$(ls /usr/lib/postgresql | sort -n | tail -1)
pg_lsclusters -h | grep -q online || pg_ctlcluster "$ver" main start
db=${ELVIVEX_DB:-elvivex}
PGPASSWORD=elvivex psql -h localhost -U elvivex -d "$db" -c 'select 1' >/dev/null 2>&1 || PGDATABASE_APP=$db ELVIVEX/db/create_db.sh "$(id -un)"
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:98
  Xvfb $DISPLAY -screen 0 1280x1024x24 >/dev/null 2>&1 &
  sleep 1
fi
cd ELVIVEX/src/bin/Debug/net48
sed -i "s/Initial Catalog=[^;]*/Initial Catalog=$db/" ELVIVEX.exe.config
MONO_IOMAP=all exec mono ELVIVEX.exe "$@"
