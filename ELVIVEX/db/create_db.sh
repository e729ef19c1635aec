#!/usr/bin/env bash
# Creates (or re-creates) the PostgreSQL database that stands in for the SQL Server database:
# starts this machine's PostgreSQL, makes role and database, loads the SQL Server compatibility objects,
# the schema and the seed data, and enters the OS user APP_USER (default: the one running this) in T_User.
# Usage: create_db.sh [APP_USER]   Settings: PGDATABASE_APP (elvivex), PGUSER_APP (elvivex), PGPASSWORD_APP (elvivex)
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
top=$(cd "$here/../.." && pwd)
app_user=${1:-$(id -un)}
db=${PGDATABASE_APP:-elvivex}; role=${PGUSER_APP:-elvivex}; pw=${PGPASSWORD_APP:-elvivex}
ver=$(ls /usr/lib/postgresql | sort -n | tail -1)
pg_lsclusters -h | grep -q online || pg_ctlcluster "$ver" main start
asadmin() { if [ "$(id -u)" = 0 ]; then su postgres -c "$*"; else sudo -u postgres sh -c "$*"; fi; }
asadmin "psql -q -v ON_ERROR_STOP=1 -d postgres" <<SQL
DROP DATABASE IF EXISTS $db WITH (FORCE);
DO \$\$ BEGIN IF NOT EXISTS (SELECT FROM pg_roles WHERE rolname = '$role') THEN CREATE ROLE $role LOGIN PASSWORD '$pw'; END IF; END \$\$;
CREATE DATABASE $db OWNER $role;
SQL
export PGPASSWORD=$pw PGOPTIONS="-c client_min_messages=warning"
run() { psql -q -X -v ON_ERROR_STOP=1 -h localhost -U "$role" -d "$db" "$@"; }
for f in "$top/stubs/OleDb/tsql_compat.sql" "$here/schema.sql" "$here/seed.sql"; do
  [ -f "$f" ] && run -f "$f"
done
if [ -f "$here/seed.sql" ]; then echo "UPDATE T_User SET sysname = :'app_user' WHERE ID = 1;" | run -v app_user="$app_user"; fi
echo "database $db ready for user $app_user"
