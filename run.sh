#!/usr/bin/env bash
# ./run.sh start : installs what this machine lacks, builds, starts PostgreSQL with the schema and serves the site.
# ./run.sh test  : the same on a new, empty database, then runs the tests (they load tests/seed.sql).
set -euo pipefail
cd "$(dirname "$0")"
mode=${1:-start}

need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v pg_ctlcluster >/dev/null || need+=(postgresql)
if [ ${#need[@]} -gt 0 ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi

dotnet build src/App.vbproj -nologo -v q

# PostgreSQL: the first cluster on this machine, with the role and database that web.config names.
read -r version cluster _ < <(pg_lsclusters -h | head -n 1)
pg_ctlcluster "$version" "$cluster" start 2>/dev/null || true
psql_admin() { su postgres -c "psql -q -v ON_ERROR_STOP=1 $*"; }
psql_admin "-tc \"SELECT 1 FROM pg_roles WHERE rolname = 'pharmacy'\"" | grep -q 1 ||
    psql_admin "-c \"CREATE ROLE pharmacy LOGIN PASSWORD 'pharmacy'\""
if [ "$mode" = test ]; then
    psql_admin "-c 'DROP DATABASE IF EXISTS pharmacy'"
fi
if ! psql_admin "-tc \"SELECT 1 FROM pg_database WHERE datname = 'pharmacy'\"" | grep -q 1; then
    psql_admin "-c 'CREATE DATABASE pharmacy OWNER pharmacy'"
    PGPASSWORD=pharmacy psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U pharmacy -d pharmacy -f src/Schema.sql
fi

if [ "$mode" = test ]; then
    dotnet test tests/App.Tests.vbproj -nologo
fi
