#!/bin/sh
# Brings up the PostgreSQL 15 server of this machine and sets up the ValriNix database in it:
# the role valrinix, the database (named by the first argument, valrinix by default) and the
# schema. Safe to run again.
set -e
db=${1:-valrinix}
here=$(cd "$(dirname "$0")" && pwd)
if [ "$(id -u)" = 0 ]; then as_pg="runuser -u postgres --"; else as_pg="sudo -u postgres"; fi
cd /
pg_lsclusters -h | grep -q '^15 main' || pg_createcluster 15 main
pg_ctlcluster 15 main status >/dev/null || pg_ctlcluster 15 main start
$as_pg psql -qc "DO \$\$ BEGIN IF NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'valrinix') THEN CREATE ROLE valrinix LOGIN PASSWORD 'valrinix'; END IF; END \$\$;"
$as_pg psql -tAc "SELECT 1 FROM pg_database WHERE datname = '$db'" | grep -q 1 || $as_pg createdb -O valrinix "$db"
PGPASSWORD=valrinix PGOPTIONS="-c client_min_messages=warning" psql -h localhost -U valrinix -d "$db" -v ON_ERROR_STOP=1 -q -f "$here/schema.sql"
