#!/usr/bin/env bash
# Creates (or re-creates) the local PostgreSQL database that stands in for the program's Oracle database,
# and loads db/compat.sql, db/schema.sql and db/seed.sql into it. Run as root or as the postgres user.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
DB="${PRDOT_DB:-prdot}"
as_pg() { if [ "$(id -un)" = postgres ]; then "$@"; else su postgres -c "$(printf '%q ' "$@")"; fi; }
as_pg psql -q -v ON_ERROR_STOP=1 -d postgres -c "DO \$\$BEGIN IF NOT EXISTS (SELECT 1 FROM pg_roles WHERE rolname='prdot') THEN CREATE ROLE prdot LOGIN PASSWORD 'prdot'; END IF; END\$\$;"
as_pg psql -q -d postgres -c "DROP DATABASE IF EXISTS $DB WITH (FORCE);"
as_pg psql -q -v ON_ERROR_STOP=1 -d postgres -c "CREATE DATABASE $DB OWNER prdot;"
as_pg psql -q -v ON_ERROR_STOP=1 -d "$DB" -c "ALTER DATABASE $DB SET datestyle TO 'ISO, DMY';"
for f in compat schema seed; do
  [ -f "$here/$f.sql" ] && PGPASSWORD=prdot psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U prdot -d "$DB" -f "$here/$f.sql"
done
echo "database $DB ready"
