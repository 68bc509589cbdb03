#!/usr/bin/env bash
# The lab portal on this machine: ./portal.sh install installs the Debian packages it runs on;
# ./portal.sh start builds it and starts PostgreSQL, the schema, fastcgi-mono-server4 and nginx on
# 127.0.0.1:8080; ./portal.sh test does that and runs the tests; ./portal.sh stop stops the site.
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$PWD RUN=/tmp/labportal URL=http://127.0.0.1:8080/LP/LPLogin.aspx

install() {
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete mono-fastcgi-server4 nginx-light postgresql-15 curl >/dev/null
}

stop() {
    pkill -f "nginx -p $RUN/" || true
    pkill -f fastcgi-mono-server4 || true
    while pgrep -f "fastcgi-mono-server4|nginx -p $RUN/" >/dev/null; do sleep 0.5; done
}

start() {
    dotnet build src/App.vbproj -nologo -v q
    pg_ctlcluster 15 main status >/dev/null || pg_ctlcluster 15 main start
    runuser -u postgres -- psql -qc "DO \$\$ BEGIN CREATE ROLE labportal LOGIN PASSWORD 'labportal'; EXCEPTION WHEN duplicate_object THEN END \$\$"
    runuser -u postgres -- psql -tAc "SELECT 1 FROM pg_database WHERE datname = 'labportal'" | grep -q 1 || runuser -u postgres -- createdb -O labportal labportal
    PGPASSWORD=labportal PGOPTIONS="-c client_min_messages=warning" psql -h 127.0.0.1 -U labportal -d labportal -q -f db/schema.sql
    stop
    mkdir -p $RUN
    nohup fastcgi-mono-server4 /applications=/:$ROOT/site /socket=tcp:127.0.0.1:9000 >$RUN/fastcgi.log 2>&1 &
    nginx -p $RUN/ -c $ROOT/nginx.conf
    for _ in $(seq 60); do
        curl -sf -o /dev/null $URL && { echo "Lab portal: $URL"; return; }
        sleep 2
    done
    echo "The site did not answer; see $RUN/fastcgi.log" >&2
    exit 1
}

case "${1:-}" in
    install) install ;;
    start) start ;;
    stop) stop ;;
    test) start && dotnet test tests/LabPortal.Tests ;;
    *) echo "usage: $0 install|start|test|stop" >&2; exit 2 ;;
esac
