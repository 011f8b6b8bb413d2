#!/usr/bin/env bash
# ./site.sh start | stop | test
#   start: builds the site, makes src/App_Data/Laundry.db from Laundry.sql when missing, and serves
#          it through fastcgi-mono-server4 and nginx on http://127.0.0.1:$PORT/ (8080 by default).
#   stop:  stops both.
#   test:  builds, starts a copy of the site on a fresh database on $TEST_PORT (8081 by default),
#          runs the tests against it and stops it again.
set -euo pipefail
ROOT=$(cd "$(dirname "$0")" && pwd)
export MONO_IOMAP=all

start_site() { # site folder, run folder, port, fastcgi port
    local site=$1 run=$2
    [ -f "$site/App_Data/Laundry.db" ] || sqlite3 "$site/App_Data/Laundry.db" < "$site/App_Data/Laundry.sql"
    mkdir -p "$run/tmp"
    sed -e "s#@SITE_DIR@#$site#g" -e "s#@PORT@#$3#g" -e "s#@FASTCGI_PORT@#$4#g" "$ROOT/nginx.conf" > "$run/nginx.conf"
    setsid fastcgi-mono-server4 /applications=/:"$site" /socket=tcp:127.0.0.1:"$4" > "$run/mono.log" 2>&1 < /dev/null &
    echo $! > "$run/mono.pid"
    nginx -p "$run" -c "$run/nginx.conf" -e "$run/error.log"
    for _ in $(seq 60); do
        curl -sf -o /dev/null "http://127.0.0.1:$3/Login.aspx" && break
        sleep 1
    done
    echo "Site on http://127.0.0.1:$3/"
}

stop_site() { # run folder
    [ -f "$1/nginx.pid" ] && nginx -p "$1" -c "$1/nginx.conf" -e "$1/error.log" -s stop || true
    [ -f "$1/mono.pid" ] && kill "$(cat "$1/mono.pid")" 2> /dev/null || true
    rm -f "$1/mono.pid"
}

case "${1:-}" in
    start)
        dotnet build "$ROOT/src/App.vbproj" -nologo -v q
        start_site "$ROOT/src" "$ROOT/.run/site" "${PORT:-8080}" "${FASTCGI_PORT:-9000}" ;;
    stop)
        stop_site "$ROOT/.run/site" ;;
    test)
        dotnet build "$ROOT/tests/Tests.vbproj" -nologo -v q
        run=$ROOT/.run/test
        stop_site "$run"
        rm -rf "$run" && mkdir -p "$run"
        cp -r "$ROOT/src" "$run/site" && rm -f "$run/site/App_Data/"*.db "$run/site/App_Data/"*.txt
        trap 'stop_site "$run"' EXIT
        start_site "$run/site" "$run" "${TEST_PORT:-8081}" "${TEST_FASTCGI_PORT:-9001}"
        SITE_URL="http://127.0.0.1:${TEST_PORT:-8081}" SITE_DIR="$run/site" dotnet test "$ROOT/tests/Tests.vbproj" --no-build ;;
    *)
        echo "usage: $0 start | stop | test" >&2; exit 2 ;;
esac
