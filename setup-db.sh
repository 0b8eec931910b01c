#!/usr/bin/env bash
# Starts PostgreSQL and creates the login, the databases sklad (the program's) and sklad_test (the
# tests') and in each the tables of src/database.sql; safe to run again.
set -e
cd "$(dirname "$0")"
pg_ctlcluster 15 main start >/dev/null 2>&1 || pg_ctlcluster 15 main status >/dev/null
psql_admin() { su postgres -c "psql -v ON_ERROR_STOP=1 -qtAc \"$1\""; }
[ "$(psql_admin "SELECT 1 FROM pg_roles WHERE rolname = 'sklad'")" = 1 ] || psql_admin "CREATE ROLE sklad LOGIN PASSWORD 'sklad'"
for db in sklad sklad_test; do
    [ "$(psql_admin "SELECT 1 FROM pg_database WHERE datname = '$db'")" = 1 ] || psql_admin "CREATE DATABASE $db OWNER sklad"
    PGPASSWORD=sklad PGOPTIONS=--client-min-messages=warning psql -v ON_ERROR_STOP=1 -q -h localhost -U sklad -d $db -f src/database.sql
done
