#!/usr/bin/env bash
# Creates the program's PostgreSQL database from eFacturas.sql on 127.0.0.1.
# Usage: bash src/Database/create-db.sh [DBNAME]   (default efacturas; the tests use efacturas_test)
set -euo pipefail
db="${1:-efacturas}"
here="$(cd "$(dirname "$0")" && pwd)"
pg_lsclusters -h | grep -q online || pg_ctlcluster 15 main start
as_pg() { su postgres -c "$*"; }
as_pg "psql -qtAc \"SELECT 1 FROM pg_roles WHERE rolname='efacturas'\"" | grep -q 1 ||
  as_pg "psql -qc \"CREATE ROLE efacturas LOGIN PASSWORD 'efacturas'\""
# The configuration screens create databases (xFEC640010, CLS_SQL.CreateDatabase).
as_pg "psql -qc 'ALTER ROLE efacturas CREATEDB'"
as_pg "psql -qc 'DROP DATABASE IF EXISTS \"$db\"'"
as_pg "psql -qc 'CREATE DATABASE \"$db\" OWNER efacturas'"
PGPASSWORD=efacturas psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U efacturas -d "$db" -f "$here/eFacturas.sql"
