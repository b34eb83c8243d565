#!/usr/bin/env bash
# Stand-in for Microsoft SQL Server (see README, "Stand-ins"): starts or stops a private PostgreSQL
# cluster in DIR and the stand-in over it, on 127.0.0.1.
#   bash stubs/SqlServer/run.sh start DIR [PORT]   PORT of the stand-in (default 0: a free port)
#   bash stubs/SqlServer/run.sh stop DIR
# start is idempotent (a running cluster or stand-in in DIR is kept) and writes DIR/env with
#   VELLELIO_SQL_DATASOURCE=127.0.0.1,PORT  VELLELIO_SQL_USER=sa  VELLELIO_SQL_PASSWORD=...
# The stand-in loads the schema scripts NNN_Part/sql/*.sql of this repository (see README).
set -euo pipefail
action=$1
dir=$(realpath -m "$2")
port=${3:-0}
repo=$(cd "$(dirname "$0")/../.." && pwd)
pgbin=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)
dll="$repo/stubs/SqlServer/bin/Debug/net10.0/SqlServerStandIn.dll"

as_postgres() {
  if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi
}

alive() { [ -f "$1" ] && kill -0 "$(cat "$1")" 2>/dev/null; }

free_port() {
  python3 -c 'import socket; s=socket.socket(); s.bind(("127.0.0.1", 0)); print(s.getsockname()[1])'
}

case $action in
start)
  mkdir -p "$dir"
  [ "$(id -u)" = 0 ] && chown postgres "$dir"
  if [ ! -f "$dir/data/PG_VERSION" ]; then
    od -An -N12 -tx1 /dev/urandom | tr -d ' \n' > "$dir/password"
    [ "$(id -u)" = 0 ] && chown postgres "$dir/password"
    chmod 600 "$dir/password"
    as_postgres "$pgbin/initdb" -D "$dir/data" -U sa --pwfile="$dir/password" -A scram-sha-256 \
      --auth-local=trust -E UTF8 --locale=C.UTF-8 >"$dir/initdb.log"
  fi
  password=$(cat "$dir/password")
  if ! as_postgres "$pgbin/pg_ctl" -D "$dir/data" status >/dev/null 2>&1; then
    for attempt in 1 2 3 4 5; do
      pgport=$(free_port)
      if as_postgres "$pgbin/pg_ctl" -D "$dir/data" -l "$dir/postgres.log" -w -t 60 \
           -o "-p $pgport -k $dir -c listen_addresses=127.0.0.1 -c fsync=off" start >/dev/null; then
        echo "$pgport" > "$dir/pgport"
        break
      fi
    done
  fi
  pgport=$(cat "$dir/pgport")
  if ! alive "$dir/standin.pid"; then
    rm -f "$dir/port"
    SQLSTANDIN_PG="Host=127.0.0.1;Port=$pgport;Username=sa;Password=$password" \
      nohup dotnet "$dll" --port "$port" --port-file "$dir/port" --scripts "$repo" >"$dir/standin.log" 2>&1 &
    echo $! > "$dir/standin.pid"
    for _ in $(seq 1 600); do
      [ -f "$dir/port" ] && break
      if ! alive "$dir/standin.pid"; then
        cat "$dir/standin.log" >&2
        echo "the SQL Server stand-in did not start (log: $dir/standin.log)" >&2
        exit 1
      fi
      sleep 0.1
    done
    [ -f "$dir/port" ] || { echo "the SQL Server stand-in did not start in time" >&2; exit 1; }
  fi
  cat > "$dir/env" <<EOF
export VELLELIO_SQL_DATASOURCE=127.0.0.1,$(cat "$dir/port")
export VELLELIO_SQL_USER=sa
export VELLELIO_SQL_PASSWORD=$password
EOF
  ;;
stop)
  if alive "$dir/standin.pid"; then kill "$(cat "$dir/standin.pid")"; fi
  rm -f "$dir/standin.pid" "$dir/port"
  if [ -f "$dir/data/PG_VERSION" ]; then
    as_postgres "$pgbin/pg_ctl" -D "$dir/data" -m fast -w stop >/dev/null 2>&1 || true
  fi
  ;;
*)
  echo "usage: run.sh start|stop DIR [PORT]" >&2
  exit 2
  ;;
esac
