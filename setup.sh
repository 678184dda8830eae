#!/usr/bin/env bash
# Sets up a Debian 12 machine for the program and its tests: packages, PostgreSQL, the login and
# database that ConexaoDB uses, and its customers. Safe to run again.
set -e
cd "$(dirname "$0")"
packages="mono-devel libmono-system-windows-forms4.0-cil xvfb xauth postgresql"
if ! dpkg -s $packages >/dev/null 2>&1; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y $packages
fi
service postgresql start
until su postgres -c "pg_isready -q"; do sleep 1; done
psql_admin() { su postgres -c "psql -tAc \"$1\""; }
[ "$(psql_admin "SELECT 1 FROM pg_roles WHERE rolname = 'linq_datatable'")" = 1 ] ||
    psql_admin "CREATE ROLE linq_datatable LOGIN PASSWORD 'linq_datatable'"
[ "$(psql_admin "SELECT 1 FROM pg_database WHERE datname = 'linq_datatable'")" = 1 ] ||
    psql_admin "CREATE DATABASE linq_datatable OWNER linq_datatable"
PGPASSWORD=linq_datatable psql -q -h localhost -U linq_datatable -d linq_datatable -f src/Database/customers.sql
