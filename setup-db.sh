#!/usr/bin/env bash
# Starts PostgreSQL and creates the login, the database and the tables of src/database.sql; safe to run again.
set -e
cd "$(dirname "$0")"
pg_ctlcluster 15 main start >/dev/null 2>&1 || pg_ctlcluster 15 main status >/dev/null
psql_admin() { su postgres -c "psql -v ON_ERROR_STOP=1 -qtAc \"$1\""; }
[ "$(psql_admin "SELECT 1 FROM pg_roles WHERE rolname = 'sklad'")" = 1 ] || psql_admin "CREATE ROLE sklad LOGIN PASSWORD 'sklad'"
[ "$(psql_admin "SELECT 1 FROM pg_database WHERE datname = 'sklad'")" = 1 ] || psql_admin "CREATE DATABASE sklad OWNER sklad"
PGPASSWORD=sklad PGOPTIONS=--client-min-messages=warning psql -v ON_ERROR_STOP=1 -q -h localhost -U sklad -d sklad -f src/database.sql
