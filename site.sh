#!/usr/bin/env bash
# Bill Search: ./site.sh start  serves the site on 127.0.0.1 (Mono's fastcgi server behind nginx);
#              ./site.sh test   does the same, then runs the tests against it.
set -euo pipefail
cd "$(dirname "$0")"
root=$PWD
port=${PORT:-8080}
run=/tmp/billsearch-$port

install() {
    local missing=""
    for p in mono-devel mono-fastcgi-server4 nginx-light postgresql; do
        dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"
    done
    if [ -n "$missing" ]; then
        apt-get update -q
        DEBIAN_FRONTEND=noninteractive apt-get install -y -q $missing
    fi
    [ -d src/node_modules/jquery ] || npm install --prefix src --no-package-lock --no-audit --no-fund
}

# Creates the database with its sample bills, anew with "fresh", else only where it is missing.
database() {
    pg_ctlcluster 15 main status >/dev/null 2>&1 || pg_ctlcluster 15 main start
    if [ "$1" = fresh ] || [ -z "$(runuser -u postgres -- psql -tAc "SELECT 1 FROM pg_database WHERE datname = 'billing'")" ]; then
        runuser -u postgres -- psql -q -v ON_ERROR_STOP=1 -c "DROP DATABASE IF EXISTS billing WITH (FORCE)" \
            -c "DROP ROLE IF EXISTS billing" -c "CREATE ROLE billing LOGIN PASSWORD 'billing'" -c "CREATE DATABASE billing OWNER billing"
        PGPASSWORD=billing psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U billing -d billing -f db/schema.sql -f db/sample.sql
    fi
}

build() {
    dotnet build src/App.vbproj -nologo -v q
}

# Stops the process whose pid the file holds, and waits until it is gone.
stop() {
    local pid
    pid=$(cat "$1" 2>/dev/null) || return 0
    kill "$pid" 2>/dev/null || return 0
    while kill -0 "$pid" 2>/dev/null; do sleep 0.2; done
}

serve() {
    mkdir -p "$run"
    stop "$run/nginx.pid"
    stop "$run/fastcgi.pid"
    cat > "$run/nginx.conf" <<CONF
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:$port;
        root $root/src;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_pass 127.0.0.1:$((port + 1));
        }
    }
}
CONF
    fastcgi-mono-server4 /applications=/:"$root/src/" /socket=tcp:127.0.0.1:$((port + 1)) > "$run/fastcgi.log" 2>&1 &
    echo $! > "$run/fastcgi.pid"
    nginx -c "$run/nginx.conf"
    url=http://127.0.0.1:$port/Billing/BillingSearch.aspx
    for _ in $(seq 1 60); do
        curl -fs -o /dev/null "$url" && break
        sleep 2
    done
    echo "Bill Search: $url"
}

case "${1:-}" in
    start) install; database kept; build; serve ;;
    test) install; database fresh; build; serve; SITE_URL=$url dotnet test tests/Tests.vbproj -nologo ;;
    *) echo "usage: $0 start|test" >&2; exit 2 ;;
esac
