#!/bin/sh
# Starts this machine's PostgreSQL (run as root) and, when the Customers table is missing,
# creates the program's role and database and loads db/Customers.sql into it.
set -e
cd "$(dirname "$0")"
version=$(pg_lsclusters -h | awk '{ print $1; exit }')
pg_ctlcluster "$version" main status >/dev/null || pg_ctlcluster "$version" main start
as_postgres() { su postgres -c "psql -v ON_ERROR_STOP=1 -qtA $*"; }
[ "$(as_postgres "-c \"SELECT 1 FROM pg_roles WHERE rolname = 'themedlinkmenu'\"")" = 1 ] ||
    as_postgres "-c \"CREATE ROLE themedlinkmenu LOGIN PASSWORD 'themedlinkmenu'\""
[ "$(as_postgres "-c \"SELECT 1 FROM pg_database WHERE datname = 'themedlinkmenu'\"")" = 1 ] ||
    as_postgres "-c \"CREATE DATABASE themedlinkmenu OWNER themedlinkmenu\""
export PGPASSWORD=themedlinkmenu
login="-h localhost -U themedlinkmenu -d themedlinkmenu -v ON_ERROR_STOP=1 -qtA"
[ "$(psql $login -c "SELECT to_regclass('customers') IS NOT NULL")" = t ] || psql $login -f Customers.sql
