#!/usr/bin/env bash
# Builds the Edit Folder page and serves it as a precompiled site under Mono: fastcgi-mono-server4 behind
# nginx, with a private PostgreSQL cluster, all on 127.0.0.1. Installs what a fresh Debian machine lacks.
#   ./site.sh start   build and start (site on $SITE_PORT, 8080 by default)
#   ./site.sh stop    stop the servers
#   ./site.sh test    start, run the tests, stop
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$PWD
RUN=${SITE_RUN_DIR:-/tmp/editfolder-site}
SITE_PORT=${SITE_PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-9000}
# The database port is the one in web.config's connection string.
DB_PORT=$(grep -o 'Port=[0-9]*' web/web.config | cut -d= -f2)
export MONO_IOMAP=all

install() {
    local missing=()
    command -v mono >/dev/null || missing+=(mono-complete)
    command -v fastcgi-mono-server4 >/dev/null || missing+=(mono-fastcgi-server4)
    command -v nginx >/dev/null || missing+=(nginx-light)
    ls /usr/lib/postgresql/*/bin/initdb >/dev/null 2>&1 || missing+=(postgresql)
    command -v npm >/dev/null || missing+=(npm)
    if [ ${#missing[@]} -gt 0 ]; then
        apt-get update -q
        DEBIAN_FRONTEND=noninteractive apt-get install -y -q "${missing[@]}"
    fi
    npm install --no-audit --no-fund --silent
}

start() {
    install
    dotnet build src/App.vbproj -nologo -v q
    stop
    mkdir -p "$RUN"
    chown postgres "$RUN"
    local pgbin
    pgbin=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)
    [ -d "$RUN/db" ] || su postgres -c "$pgbin/initdb -D $RUN/db -A trust -E UTF8" >/dev/null
    su postgres -c "$pgbin/pg_ctl -D $RUN/db -l $RUN/db.log -w -o '-p $DB_PORT -k $RUN -c listen_addresses=127.0.0.1' start" >/dev/null
    if ! psql -h 127.0.0.1 -p "$DB_PORT" -U postgres -tAc "SELECT 1 FROM pg_database WHERE datname = 'app'" | grep -q 1; then
        psql -h 127.0.0.1 -p "$DB_PORT" -U postgres -qc "CREATE DATABASE app"
        psql -h 127.0.0.1 -p "$DB_PORT" -U postgres -d app -q -v ON_ERROR_STOP=1 -f src/App_Data/schema.sql
    fi
    cat > "$RUN/nginx.conf" <<CONF
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
events {}
http {
    include /etc/nginx/mime.types;
    access_log off;
    client_body_temp_path $RUN/nginx-body;
    fastcgi_temp_path $RUN/nginx-fastcgi;
    server {
        listen 127.0.0.1:$SITE_PORT;
        root $ROOT/web;
        location ~* \.(css|js|png)$ { }
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_pass 127.0.0.1:$FASTCGI_PORT;
        }
    }
}
CONF
    setsid fastcgi-mono-server4 /applications=/:"$ROOT/web" /socket=tcp:127.0.0.1:"$FASTCGI_PORT" \
        /logfile="$RUN/fastcgi.log" >"$RUN/fastcgi.out" 2>&1 < /dev/null &
    echo $! > "$RUN/fastcgi.pid"
    nginx -c "$RUN/nginx.conf"
    for _ in $(seq 1 60); do
        curl -sf -o /dev/null "http://127.0.0.1:$SITE_PORT/signin.aspx" && break
        sleep 1
    done
    curl -sf -o /dev/null "http://127.0.0.1:$SITE_PORT/signin.aspx" || { echo "The site did not answer: see $RUN/fastcgi.log" >&2; exit 1; }
    echo "Site: http://127.0.0.1:$SITE_PORT/passwords/shared/editfolder.aspx"
}

stop() {
    [ -f "$RUN/nginx.pid" ] && nginx -c "$RUN/nginx.conf" -s stop 2>/dev/null || true
    [ -f "$RUN/fastcgi.pid" ] && kill "$(cat "$RUN/fastcgi.pid")" 2>/dev/null || true
    rm -f "$RUN/fastcgi.pid"
    local pgbin
    pgbin=$(ls -d /usr/lib/postgresql/*/bin 2>/dev/null | sort -V | tail -1)
    [ -f "$RUN/db/postmaster.pid" ] && su postgres -c "$pgbin/pg_ctl -D $RUN/db -w stop" >/dev/null || true
}

case "${1:-}" in
    start) start ;;
    stop) stop ;;
    test)
        start
        trap stop EXIT
        SITE_URL="http://127.0.0.1:$SITE_PORT" DB_PORT=$DB_PORT dotnet test tests/App.Tests ;;
    *) echo "usage: $0 start|stop|test" >&2; exit 2 ;;
esac
