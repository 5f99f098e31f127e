#!/usr/bin/env bash
# ./run.sh       build, start PostgreSQL and the host, serve http://127.0.0.1:8080/ until Ctrl-C
# ./run.sh test  the same start, then the tests; exits with their status
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/App.vbproj
mkdir -p .run

started=()
stop() {
    for pid in "${started[@]}"; do kill "$pid" 2>/dev/null || true; done
    wait 2>/dev/null || true
    if [ -n "${pg_started:-}" ]; then service postgresql stop; fi
}
trap stop EXIT
trap 'exit 130' INT TERM

if ! service postgresql status >/dev/null 2>&1; then
    service postgresql start
    pg_started=1
fi
admin() { runuser -u postgres -- psql -qtAX -c "$1"; }
if [ -z "$(admin "SELECT 1 FROM pg_roles WHERE rolname = 'hospital'")" ]; then
    admin "CREATE ROLE hospital LOGIN PASSWORD 'hospital'"
fi
if [ -z "$(admin "SELECT 1 FROM pg_database WHERE datname = 'hospital'")" ]; then
    admin "CREATE DATABASE hospital OWNER hospital"
    PGPASSWORD=hospital psql -q -h localhost -U hospital -d hospital -v ON_ERROR_STOP=1 -f db/schema.sql
fi

fastcgi-mono-server4 /applications=/:"$PWD/src/" /socket=tcp:127.0.0.1:9000 >.run/fastcgi.log 2>&1 &
started+=($!)
nginx -p "$PWD/" -c host/nginx.conf &
started+=($!)
page=http://127.0.0.1:8080/IP/IPListDetail.aspx
for _ in $(seq 60); do
    if curl -sf -o /dev/null "$page"; then break; fi
    sleep 1
done
curl -sf -o /dev/null "$page"

if [ "${1:-}" = test ]; then
    dotnet test tests/Tests.vbproj
else
    echo "Serving $page?Dte=$(date +%F) - Ctrl-C stops it."
    wait
fi
