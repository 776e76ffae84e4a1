#!/usr/bin/env bash
# 代替（stub）：ORCA データベースサーバーの代わりに、PostgreSQL を 127.0.0.1 で起動し
# stubs/orca_db.sql のスキーマ（データベース orca、ユーザー orca / パスワード orca）を作る。
# 使い方: bash stubs/orca_db.sh [start|stop]   環境変数 ORCA_PGPORT（既定 5432）、ORCA_PGDATA
set -eu
here=$(cd "$(dirname "$0")" && pwd)
port=${ORCA_PGPORT:-5432}
data=${ORCA_PGDATA:-/tmp/orca_pgdata}
bindir=$(ls -d /usr/lib/postgresql/*/bin 2>/dev/null | sort -V | tail -n 1)
[ -n "$bindir" ] || bindir=$(dirname "$(command -v pg_ctl)")
as_pg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }

if [ "${1:-start}" = stop ]; then
  as_pg "$bindir/pg_ctl" -D "$data" -m fast stop || true
  exit 0
fi
if [ ! -s "$data/PG_VERSION" ]; then
  mkdir -p "$data"
  [ "$(id -u)" = 0 ] && chown postgres "$data"
  as_pg "$bindir/initdb" -D "$data" -U postgres -E UTF8 --locale=C.UTF-8 -A trust >/dev/null
fi
if ! as_pg "$bindir/pg_ctl" -D "$data" status >/dev/null 2>&1; then
  as_pg "$bindir/pg_ctl" -D "$data" -l "$data/server.log" -w \
    -o "-c listen_addresses=127.0.0.1 -p $port -k /tmp" start >/dev/null
fi
psql_pg() { as_pg psql -h 127.0.0.1 -p "$port" -U postgres -v ON_ERROR_STOP=1 -q "$@"; }
if [ -z "$(psql_pg -tAc "SELECT 1 FROM pg_roles WHERE rolname='orca'")" ]; then
  psql_pg -c "CREATE ROLE orca LOGIN PASSWORD 'orca'"
fi
if [ -z "$(psql_pg -tAc "SELECT 1 FROM pg_database WHERE datname='orca'")" ]; then
  psql_pg -c "CREATE DATABASE orca OWNER orca ENCODING 'UTF8' TEMPLATE template0"
  as_pg psql -h 127.0.0.1 -p "$port" -U orca -d orca -v ON_ERROR_STOP=1 -q < "$here/orca_db.sql"
fi
echo "ORCA stand-in database: 127.0.0.1:$port database orca user orca password orca"
