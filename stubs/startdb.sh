#!/usr/bin/env bash
# Stand-in of the host's SQL Server: where nothing answers on 127.0.0.1, port GARLAREN_PGPORT (default
# 54329), it starts a throwaway PostgreSQL cluster there, in a new folder under /tmp with its own socket;
# where the database "garlaren" is missing, it creates it with the host's tables (stubs/host.sql) and
# the plug-in's (src/aufzug.sql).
set -e
here=$(cd "$(dirname "$0")" && pwd)
bin=/usr/lib/postgresql/15/bin
port=${GARLAREN_PGPORT:-54329}
if ! psql -h 127.0.0.1 -p "$port" -U postgres -d postgres -qc "select 1" >/dev/null 2>&1; then
  data=$(mktemp -d /tmp/garlaren-pg.XXXXXX) && chown postgres "$data"
  su postgres -c "$bin/initdb -D $data -A trust -U postgres -E UTF8" >/dev/null
  su postgres -c "$bin/pg_ctl -D $data -o '-p $port -k $data -c listen_addresses=127.0.0.1' -l $data/log -w start" >/dev/null
fi
if ! psql -h 127.0.0.1 -p "$port" -U postgres -d garlaren -qc "select 1" >/dev/null 2>&1; then
  psql -h 127.0.0.1 -p "$port" -U postgres -qc "create database garlaren"
  psql -h 127.0.0.1 -p "$port" -U postgres -d garlaren -q -v ON_ERROR_STOP=1 -f "$here/host.sql" -f "$here/../src/aufzug.sql"
fi
