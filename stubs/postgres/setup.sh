#!/usr/bin/env bash
# Stand-in for the SQL Server database: starts PostgreSQL if it is not running and creates the
# role opcr and the given databases (default: opcr) with the tables of schema.sql when missing.
set -e
here=$(cd "$(dirname "$0")" && pwd)
if ! pg_isready -q -h localhost; then
    cluster=$(pg_lsclusters -h | head -n 1)
    pg_ctlcluster $(echo "$cluster" | cut -d' ' -f1) $(echo "$cluster" | cut -d' ' -f2) start
    until pg_isready -q -h localhost; do sleep 1; done
fi
psql_admin() { su postgres -c "psql -qAt $*"; }
[ "$(psql_admin "-c \"SELECT 1 FROM pg_roles WHERE rolname='opcr'\"")" = 1 ] || psql_admin "-c \"CREATE ROLE opcr LOGIN PASSWORD 'opcr'\""
for db in "${@:-opcr}"; do
    [ "$(psql_admin "-c \"SELECT 1 FROM pg_database WHERE datname='$db'\"")" = 1 ] || psql_admin "-c \"CREATE DATABASE $db OWNER opcr\""
    PGPASSWORD=opcr PGOPTIONS=--client-min-messages=warning psql -qAt -h localhost -U opcr -d "$db" -f "$here/schema.sql" >/dev/null
done
