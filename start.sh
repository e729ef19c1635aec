#!/usr/bin/env bash
# Starts ELVIVEX under Mono: builds it, creates the database on first use, and starts Xvfb when there is no display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build 003_ELVIVEX/src/ELVIVEX.vbproj -nologo -v q
ver=$(ls /usr/lib/postgresql | sort -n | tail -1)
pg_lsclusters -h | grep -q online || pg_ctlcluster "$ver" main start
PGPASSWORD=elvivex psql -h localhost -U elvivex -d elvivex -c 'select 1' >/dev/null 2>&1 || 003_ELVIVEX/db/create_db.sh "$(id -un)"
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:98
  Xvfb :98 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  sleep 1
fi
cd 003_ELVIVEX/src/bin/Debug/net48
MONO_IOMAP=all exec mono ELVIVEX.exe "$@"
