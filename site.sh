#!/usr/bin/env bash
# The Diet Follow Up Form on this machine: PostgreSQL, Mono's FastCGI server and nginx on loopback.
#   ./site.sh start   builds, starts all three and prints the page's URL
#   ./site.sh stop    stops them
#   ./site.sh test    builds, starts, runs the tests, stops
set -e
cd "$(dirname "$0")"
root=$PWD
page=http://127.0.0.1:8080/Dietary/DTAssessmentFollowupform.aspx
postgres=$(ls /etc/postgresql | sort -V | tail -n 1)

build() {
    mkdir -p src/CSS
    cp src/node_modules/jquery-datetimepicker/jquery.datetimepicker.css src/CSS/
    dotnet build src/App.vbproj -nologo -v:q
}

admin_sql() {
    runuser -u postgres -- psql -tAq -c "$1"
}

start() {
    build
    mkdir -p .run
    pg_ctlcluster "$postgres" main start 2>/dev/null || true
    [ "$(admin_sql "SELECT 1 FROM pg_roles WHERE rolname = 'dietary'")" = 1 ] || admin_sql "CREATE ROLE dietary LOGIN PASSWORD 'dietary'"
    [ "$(admin_sql "SELECT 1 FROM pg_database WHERE datname = 'dietary'")" = 1 ] || admin_sql "CREATE DATABASE dietary OWNER dietary"
    PGPASSWORD=dietary PGOPTIONS='-c client_min_messages=warning' psql -h localhost -U dietary -d dietary -q -f src/App_Data/DTAssessmentFollowup.sql
    stop_host
    nohup fastcgi-mono-server4 /applications=/:"$root/src" /socket=tcp:127.0.0.1:9000 > .run/fastcgi.log 2>&1 &
    echo $! > .run/fastcgi.pid
    nginx -p "$root/" -c host/nginx.conf
    for _ in $(seq 60); do
        curl -sf -o /dev/null "$page" && break
        sleep 1
    done
    echo "$page?pt_no=P1001&IpNo=IP2001&AdmitDate=01/12/2026&DoCode=D01"
}

stop_host() {
    [ -f .run/nginx.pid ] && nginx -p "$root/" -c host/nginx.conf -s stop 2>/dev/null || true
    [ -f .run/fastcgi.pid ] && kill "$(cat .run/fastcgi.pid)" 2>/dev/null || true
    rm -f .run/fastcgi.pid
}

case "$1" in
    start) start ;;
    stop) stop_host; pg_ctlcluster "$postgres" main stop ;;
    test)
        start
        rc=0
        dotnet test tests -nologo || rc=$?
        "$0" stop
        exit $rc ;;
    *) echo "usage: $0 start|stop|test" >&2; exit 2 ;;
esac
