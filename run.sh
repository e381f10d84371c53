#!/usr/bin/env bash
# bash run.sh start [port]: builds the site and serves src/ on 127.0.0.1 until stopped.
# bash run.sh test [port]: builds everything, starts the site, runs the tests, stops the site
# and exits with the tests' status. The port is 8080 unless given.
set -eu
cd "$(dirname "$0")"
verb=${1:-start}
port=${2:-8080}
root=$PWD
run=$(mktemp -d)
export MONO_IOMAP=all

stop() {
    nginx -p "$run" -c "$run/nginx.conf" -e "$run/nginx-error.log" -s stop 2>/dev/null || true
    kill "$(cat "$run/mono.pid")" 2>/dev/null || true
}

start() {
    dotnet build src -nologo -v q
    fastcgi-mono-server4 /applications=/:"$root/src" /socket=unix:"$run/fastcgi.sock" \
        /logfile="$run/fastcgi.log" /loglevels=Standard >"$run/mono.out" 2>&1 &
    echo $! >"$run/mono.pid"
    trap stop EXIT
    for _ in $(seq 100); do [ -S "$run/fastcgi.sock" ] && break; sleep 0.2; done
    chmod 666 "$run/fastcgi.sock"
    sed -e "s|@PORT@|$port|g" -e "s|@RUN@|$run|g" -e "s|@SRC@|$root/src|g" host/nginx.conf >"$run/nginx.conf"
    nginx -p "$run" -c "$run/nginx.conf" -e "$run/nginx-error.log"
    echo "Serving http://127.0.0.1:$port/ (logs in $run)"
}

case "$verb" in
    start)
        start
        wait
        ;;
    test)
        start
        SITE_URL="http://127.0.0.1:$port" dotnet test tests -nologo
        ;;
    *)
        echo "usage: bash run.sh start|test [port]" >&2
        exit 2
        ;;
esac
