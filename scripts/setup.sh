#!/usr/bin/env bash
# Installs what the program needs where it is missing, starts PostgreSQL and loads the schema into database crm.
set -eu
cd "$(dirname "$0")/.."
need=""
command -v mono >/dev/null || need="$need mono-complete"
command -v fastcgi-mono-server4 >/dev/null || need="$need mono-fastcgi-server4"
command -v nginx >/dev/null || [ -x /usr/sbin/nginx ] || need="$need nginx"
command -v pg_ctlcluster >/dev/null || need="$need postgresql"
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
service postgresql start >/dev/null
for i in $(seq 30); do runuser -u postgres -- pg_isready -q && break; sleep 1; done
psql_admin() { runuser -u postgres -- psql -q -v ON_ERROR_STOP=1 "$@"; }
psql_admin -tc "SELECT 1 FROM pg_roles WHERE rolname = 'crm'" | grep -q 1 || psql_admin -c "CREATE ROLE crm LOGIN PASSWORD 'crm'"
psql_admin -tc "SELECT 1 FROM pg_database WHERE datname = 'crm'" | grep -q 1 || psql_admin -c "CREATE DATABASE crm OWNER crm"
PGOPTIONS="-c client_min_messages=warning" PGPASSWORD=crm psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U crm -d crm -f db/schema.sql -f db/sample.sql
