#!/usr/bin/env bash
# Starts the local PostgreSQL server and creates the databases from the shipped SQL when missing:
#   parcialsala <- CapaDatos/sql/*.sql (the sala database)
#   apifloor    <- stubs/apifloor/*.sql   (stand-in of the player-card system)
# With --fresh both databases are dropped and made again.
set -euo pipefail
shopt -s nullglob
root=$(cd "$(dirname "$0")/.." && pwd)
if ! pg_lsclusters -h 2>/dev/null | grep -q online; then
  cluster=$(pg_lsclusters -h | awk 'NR==1{print $1" "$2}')
  [ -n "$cluster" ] || { pg_createcluster "$(ls /usr/lib/postgresql | sort -n | tail -1)" main; cluster=$(pg_lsclusters -h | awk 'NR==1{print $1" "$2}'); }
  pg_ctlcluster $cluster start
fi
psql_su() { su postgres -c "psql -v ON_ERROR_STOP=1 -q $*"; }
psql_su "-tAc \"SELECT 1 FROM pg_roles WHERE rolname='sala'\"" | grep -q 1 ||
  psql_su "-c \"CREATE ROLE sala LOGIN PASSWORD 'sala'\""
make_db() { # name, folder
  if [ "${FRESH:-}" = 1 ]; then psql_su "-c \"DROP DATABASE IF EXISTS $1\""; fi
  if ! psql_su "-tAc \"SELECT 1 FROM pg_database WHERE datname='$1'\"" | grep -q 1; then
    psql_su "-c \"CREATE DATABASE $1 OWNER sala\""
    for f in "$root/$2"/*.sql; do
      PGPASSWORD=sala psql -v ON_ERROR_STOP=1 -q -h 127.0.0.1 -U sala -d "$1" -f "$f" >/dev/null
    done
  fi
}
[ "${1:-}" = --fresh ] && FRESH=1
make_db parcialsala CapaDatos/sql
make_db apifloor stubs/apifloor
