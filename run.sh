#!/usr/bin/env bash
# ./run.sh test   installs what is missing, builds, starts PostgreSQL, fastcgi-mono-server4 and nginx on 127.0.0.1
#                 with a fresh database, runs the tests, stops what it started; non-zero on any failure.
# ./run.sh start  the same start with the sample data from stubs/, prints the address, serves until Ctrl-C.
set -euo pipefail
ROOT="$(cd "$(dirname "$0")" && pwd)"
RUN="$ROOT/.run"
PGDIR="${TMPDIR:-/tmp}/resultdelivery-pg"   # outside the checkout, so that the postgres user can reach it wherever that is
WEB_PORT=18480 FCGI_PORT=18481 PG_PORT=18482
PACKAGES="mono-fastcgi-server4 libmono-system-web4.0-cil libmono-system-web-extensions4.0-cil
  libmono-system-data-datasetextensions4.0-cil libmono-system-data4.0-cil nginx-light postgresql libjs-jquery curl"

install_missing() {
    local missing=""
    for p in $PACKAGES; do dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"; done
    if [ -n "$missing" ]; then
        apt-get update -q && DEBIAN_FRONTEND=noninteractive apt-get install -y -q $missing
    fi
}

as_postgres() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }
psql_db() { psql -h 127.0.0.1 -p "$PG_PORT" -U postgres -q -v ON_ERROR_STOP=1 "$@"; }

stop_all() {
    [ -f "$RUN/nginx.pid" ] && kill "$(cat "$RUN/nginx.pid")" 2>/dev/null || true
    [ -f "$RUN/fastcgi.pid" ] && kill "$(cat "$RUN/fastcgi.pid")" 2>/dev/null || true
    [ -d "$PGDIR" ] && as_postgres "$PGBIN/pg_ctl" -D "$PGDIR" -m fast stop >/dev/null 2>&1 || true
}

start_all() {
    PGBIN="$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)"
    stop_all
    rm -rf "$RUN" "$PGDIR" && mkdir -p "$RUN" "$PGDIR"
    [ "$(id -u)" = 0 ] && chown postgres "$PGDIR"
    trap stop_all EXIT
    trap "exit 130" INT TERM
    as_postgres "$PGBIN/initdb" -D "$PGDIR" -A trust -U postgres >/dev/null
    as_postgres "$PGBIN/pg_ctl" -D "$PGDIR" -l "$PGDIR/server.log" -w \
        -o "-p $PG_PORT -c listen_addresses=127.0.0.1 -c unix_socket_directories=''" start >/dev/null
    psql_db -c "CREATE DATABASE labresult"
    psql_db -d labresult -f "$ROOT/src/App_Data/schema.sql"
    fastcgi-mono-server4 /applications=/:"$ROOT/src" /socket=tcp:127.0.0.1:$FCGI_PORT >"$RUN/fastcgi.log" 2>&1 &
    echo $! >"$RUN/fastcgi.pid"
    nginx -p "$ROOT/" -c host/nginx.conf -e .run/nginx-error.log
    for _ in $(seq 60); do
        curl -s -o /dev/null "http://127.0.0.1:$WEB_PORT/LabResult/ResultDelivery.aspx" && return 0
        sleep 1
    done
    echo "the site did not start; see $RUN/fastcgi.log" >&2
    return 1
}

case "${1:-}" in
    test | start) ;;
    *) echo "usage: ./run.sh test | start" >&2; exit 2 ;;
esac
install_missing
dotnet build "$ROOT/src/App.vbproj" -nologo -v q
start_all
if [ "$1" = test ]; then
    RD_URL="http://127.0.0.1:$WEB_PORT" RD_DB="Host=127.0.0.1;Port=$PG_PORT;Database=labresult;Username=postgres" \
        dotnet test "$ROOT/tests/ResultDelivery.Tests.vbproj" -nologo
else
    psql_db -d labresult -f "$ROOT/stubs/sample.sql"
    echo "Result Delivery is up. Sign in through the stand-in:"
    echo "  http://127.0.0.1:$WEB_PORT/SignIn.axd?UserCode=U01&UserName=Lab%20User&HoCode=H01&OutletCode=OP1&Module=LAB"
    echo "Ctrl-C stops it."
    wait "$(cat "$RUN/fastcgi.pid")" || true
fi
