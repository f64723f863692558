#!/usr/bin/env bash
# Installs what is missing (as root), starts PostgreSQL, creates the role and the database from
# src/Schema.sql where they don't exist yet, builds, and runs the tests under Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v pg_ctlcluster >/dev/null; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-devel xvfb postgresql >/dev/null
fi
pg_lsclusters -h | grep -q online || pg_ctlcluster "$(pg_lsclusters -h | head -n1 | cut -d' ' -f1)" main start
sql() { su postgres -c "psql -tAc \"$1\""; }
[ "$(sql "SELECT 1 FROM pg_roles WHERE rolname = 'briralin'")" = 1 ] || sql "CREATE ROLE briralin LOGIN PASSWORD 'briralin'"
if [ "$(sql "SELECT 1 FROM pg_database WHERE datname = 'briralin'")" != 1 ]; then
    sql "CREATE DATABASE briralin OWNER briralin"
    PGPASSWORD=briralin psql -q -h localhost -U briralin -d briralin -v ON_ERROR_STOP=1 -f src/Schema.sql
fi
# -ac: the X server takes clients without a cookie, so a host name that changes during the run
# (as on a machine that has just booted) doesn't shut the tests out of the display.
xvfb-run -a -s "-ac -screen 0 1280x1024x24" dotnet test tests
