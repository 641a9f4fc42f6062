#!/usr/bin/env bash
# Starts PostgreSQL if it isn't running, creates the role named in AdStocks.ini if missing, then
# drops and recreates database $1 (default adstocks) owned by that role and loads schema + seed.
# With "keep" as $2 (the start commands), a database that already exists is kept as it is.
# Usage: bash db/start.sh [dbname] [keep]
set -euo pipefail
cd "$(dirname "$0")/.."
db=${1:-adstocks}
key() { sed -n "s/^$1 *= *//p" AdStocks.ini | tr -d '\r' | head -1; }
server=$(key SERVEURBDD); user=$(key USERN); pass=$(key PASSW)
hostport=${server%%/*}; host=${hostport%%:*}; port=5432
[ "$hostport" != "$host" ] && port=${hostport#*:}
aspg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else sudo -u postgres "$@"; fi; }

if ! pg_isready -q -h "$host" -p "$port"; then
    if command -v pg_lsclusters >/dev/null; then
        cluster=$(pg_lsclusters -h | awk -v p="$port" '$3 == p {print $1 " " $2; exit}')
        if [ -z "$cluster" ]; then
            ver=$(ls /usr/lib/postgresql | sort -n | tail -1)
            name=main; [ -d "/etc/postgresql/$ver/main" ] && name=adstocks$port
            pg_createcluster -p "$port" "$ver" "$name" >/dev/null
            cluster="$ver $name"
        fi
        pg_ctlcluster $cluster start 2>/dev/null || true
    else
        dir=${PGDATA_ADSTOCKS:-/tmp/adstocks-pg}
        [ -f "$dir/PG_VERSION" ] || { mkdir -p "$dir"; chown postgres "$dir"; aspg initdb -A scram-sha-256 --auth-local=peer -U postgres -D "$dir" >/dev/null; }
        aspg pg_ctl -D "$dir" -o "-p $port -k /tmp" -l "$dir/log" start >/dev/null || true
    fi
    for _ in $(seq 30); do pg_isready -q -h "$host" -p "$port" && break; sleep 1; done
fi

export PGOPTIONS='-c client_min_messages=warning'
sock=/var/run/postgresql; [ -S "$sock/.s.PGSQL.$port" ] || sock=/tmp
psql_su() { aspg psql -X -q -v ON_ERROR_STOP=1 -h "$sock" -p "$port" -d postgres "$@"; }
psql_su -v u="$user" -v p="$pass" <<'SQL'
select format('create role %I login password %L', :'u', :'p')
 where not exists (select 1 from pg_roles where rolname = :'u') \gexec
SQL
# The test suite logs in many times, each login keeping its connection: allow more than the default 100.
if [ "$(psql_su -tAc 'show max_connections')" -lt 400 ]; then
    psql_su -c 'alter system set max_connections = 400'
    if command -v pg_lsclusters >/dev/null; then
        pg_ctlcluster $(pg_lsclusters -h | awk -v p="$port" '$3 == p {print $1 " " $2; exit}') restart
    else
        aspg pg_ctl -D "${PGDATA_ADSTOCKS:-/tmp/adstocks-pg}" -o "-p $port -k /tmp" -l "${PGDATA_ADSTOCKS:-/tmp/adstocks-pg}/log" restart >/dev/null
    fi
    for _ in $(seq 30); do pg_isready -q -h "$host" -p "$port" && break; sleep 1; done
fi
if [ "${2:-}" = keep ] && [ "$(psql_su -tAc "select 1 from pg_database where datname = '$db'")" = 1 ]; then
    exit 0
fi
psql_su -v d="$db" -v u="$user" <<'SQL'
select format('drop database if exists %I with (force)', :'d') \gexec
select format('create database %I owner %I encoding ''UTF8'' template template0 locale ''C.UTF-8''', :'d', :'u') \gexec
SQL
PGPASSWORD=$pass PGCLIENTENCODING=UTF8 psql -X -q -v ON_ERROR_STOP=1 -h "$host" -p "$port" -U "$user" -d "$db" -f db/schema.sql -f db/seed.sql
