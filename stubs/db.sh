#!/usr/bin/env bash
# Stand-in database server: the Oracle server cannot be had here, so a PostgreSQL cluster of the
# project's own stands in for it. Creates the cluster once, starts it on 127.0.0.1:${MT1001_PGPORT},
# and loads db/schema.sql into each named database that does not exist yet (default: mt1001).
#   bash stubs/db.sh [--fresh] [database ...]     --fresh drops and reloads the named databases
set -e
here=$(cd "$(dirname "$0")/.." && pwd)
port=${MT1001_PGPORT:-55432}
data=${MT1001_PGDATA:-/var/tmp/mt1001-pgdata}
bin=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)
run() { if [ "$(id -un)" = postgres ]; then "$@"; else su postgres -s /bin/bash -c "$(printf '%q ' "$@")"; fi; }
fresh=0; [ "$1" = --fresh ] && { fresh=1; shift; }
[ $# -gt 0 ] || set -- mt1001
init() {
  mkdir -p "$data"; chown postgres "$data" 2>/dev/null || true
  run "$bin/initdb" -D "$data" -U postgres -A trust -E UTF8 --locale=C >/dev/null
}
start() {
  run "$bin/pg_ctl" -D "$data" -l "$data/server.log" -w \
    -o "-c listen_addresses=127.0.0.1 -p $port -k ''" start >/dev/null || true
  "$bin/pg_isready" -q -h 127.0.0.1 -p "$port" -U postgres -t 20
}
[ -s "$data/PG_VERSION" ] || init
if ! "$bin/pg_isready" -q -h 127.0.0.1 -p "$port" -U postgres; then
  # a pid file left by a server that is gone may name another live process: it goes
  pid=$(head -1 "$data/postmaster.pid" 2>/dev/null || true)
  if [ -n "$pid" ] && ! tr '\0' ' ' </proc/$pid/cmdline 2>/dev/null | grep -q -- "-D $data "; then
    rm -f "$data/postmaster.pid"
  fi
  if ! start; then
    # a cluster left damaged by an earlier run is made anew: the schema and its seed are all it holds
    tail -5 "$data/server.log"; echo "stand-in cluster does not start: making it anew"
    rm -rf "$data"; init
    start || { tail -20 "$data/server.log"; exit 1; }
  fi
fi
for db in "$@"; do
  psql="env PGOPTIONS=-cclient_min_messages=warning psql -h 127.0.0.1 -p $port -U postgres -v ON_ERROR_STOP=1 -q"
  [ $fresh = 1 ] && $psql -d postgres -c "DROP DATABASE IF EXISTS $db" >/dev/null
  if ! $psql -d postgres -tAc "SELECT 1 FROM pg_database WHERE datname='$db'" | grep -q 1; then
    $psql -d postgres -c "CREATE DATABASE $db" >/dev/null
    $psql -d "$db" -f "$here/db/schema.sql" >/dev/null
  fi
done
echo "database stand-in on 127.0.0.1:$port ($*)"
