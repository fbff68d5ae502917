#!/usr/bin/env bash
# Starts PostgreSQL if it isn't running and makes the database $1 (default meldadex) from
# stubs/SqlServer/tsql.sql and db/*.sql. With --fresh, or when those files have changed since
# it was made, it is dropped and made anew.
set -euo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
db=${1:-meldadex}; fresh=${2:-}
ver=$(ls /usr/lib/postgresql | sort -n | tail -1)
pg_lsclusters -h | grep -q "^$ver main" || pg_createcluster "$ver" main >/dev/null
pg_lsclusters -h | grep -q "^$ver main .* online" || pg_ctlcluster "$ver" main start
psql_() { su postgres -c "psql -v ON_ERROR_STOP=1 -q $*" ; }
psql_ "-tc \"SELECT 1 FROM pg_roles WHERE rolname='meldadex'\"" | grep -q 1 ||
  psql_ "-c \"CREATE ROLE meldadex LOGIN PASSWORD 'meldadex'\""
files="stubs/SqlServer/tsql.sql db/schema.sql db/procedures.sql db/data.sql"
sum=$(cd "$here" && cat $files | md5sum | cut -c1-32)
made=$(psql_ "-tAc \"SELECT coalesce(shobj_description(oid, 'pg_database'), '-') FROM pg_database WHERE datname='$db'\"")
if [ "$fresh" = "--fresh" ] || { [ -n "$made" ] && [ "$made" != "$sum" ]; }; then
  psql_ "-c 'DROP DATABASE IF EXISTS $db WITH (FORCE)'"
fi
if ! psql_ "-tc \"SELECT 1 FROM pg_database WHERE datname='$db'\"" | grep -q 1; then
  psql_ "-c 'CREATE DATABASE $db OWNER meldadex'"
  psql_ "-c \"COMMENT ON DATABASE $db IS '$sum'\""
  for f in $files; do
    PGPASSWORD=meldadex psql -h 127.0.0.1 -U meldadex -d "$db" -v ON_ERROR_STOP=1 -q -f "$here/$f"
  done
fi
