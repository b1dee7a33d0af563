#!/usr/bin/env bash
# ./run.sh        builds and starts the site at http://127.0.0.1:8080/ until Ctrl-C
# ./run.sh test   the same, then runs the tests and stops what it started
set -euo pipefail
cd "$(dirname "$0")"
root=$PWD
run=$root/.run

if ! command -v mono >/dev/null || ! command -v fastcgi-mono-server4 >/dev/null || ! command -v nginx >/dev/null; then
    sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo
    $sudo apt-get update -q
    DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -q --no-install-recommends mono-complete mono-fastcgi-server4 nginx-light
fi

dotnet build src/RenvoVan.vbproj -nologo -v q
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q -o "$run/sqlserver"

pids=()
stop() {
    nginx -p "$root/" -c nginx.conf -e stderr -s stop 2>/dev/null || true
    for pid in "${pids[@]}"; do kill "$pid" 2>/dev/null || true; done
    wait 2>/dev/null || true
}
trap stop EXIT
trap 'exit 130' INT TERM

wait_for_port() {
    for _ in $(seq 1 300); do
        (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null && return 0
        sleep 0.2
    done
    echo "nothing is listening on port $1" >&2
    return 1
}

# The database stand-in listens on the port that web.config's connection string names.
db_port=$(sed -n 's/.*server=127\.0\.0\.1,\([0-9]*\).*/\1/p' src/web.config)
mkdir -p "$run"
rm -f "$run/XCA_DB.sqlite"
dotnet "$run/sqlserver/SqlServer.dll" "$db_port" "$run/XCA_DB.sqlite" src/App_Data/XCA_DB.sql stubs/SqlServer/sample-data.sql &
pids+=($!)
wait_for_port "$db_port"

fastcgi-mono-server4 /applications=/RenvoVan:"$root/src" /socket=tcp:127.0.0.1:9000 > "$run/fastcgi.log" 2>&1 &
pids+=($!)
wait_for_port 9000
nginx -p "$root/" -c nginx.conf -e stderr
# The first request compiles the pages.
curl -sf -o /dev/null --retry 30 --retry-connrefused --retry-delay 1 http://127.0.0.1:8080/RenvoVan/Default.aspx

if [ "${1:-}" = test ]; then
    dotnet test tests/RenvoVan.Tests.vbproj -nologo
else
    echo "Site up. Open http://127.0.0.1:8080/xcalogon/NonGeo_Menu.asp (the logon site's menu stand-in),"
    echo "or hand in directly: http://127.0.0.1:8080/RenvoVan/Default.aspx?Auth=drasalix&UserID=1&Page=Backup"
    echo "Ctrl-C stops it."
    wait
fi
