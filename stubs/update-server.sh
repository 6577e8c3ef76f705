#!/bin/bash
# Stand-in for the vendor's update web server http://pos-vendor.example/updates/ (GI.TXT, GI.EXE, GiChangeLog.htm).
# Usage: bash stubs/update-server.sh start VERSION    (serves on 127.0.0.1:80, offering VERSION)
#        bash stubs/update-server.sh stop
#   start points pos-vendor.example at 127.0.0.1 in /etc/hosts (left there), fills
#   $POS_VENDOR_SITE (default /tmp/pos-vendor-site) with updates/GI.TXT = VERSION (no newline),
#   updates/GI.EXE = a copy of src/bin/Debug/net48/SSI.EXE and GiChangeLog.htm (in
#   updates/ and at the site root, where the program's Check For Updates window points), and
#   serves it; the server's pid is kept in $POS_VENDOR_SITE.pid, its log in $POS_VENDOR_SITE.log.
set -euo pipefail

repo=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
site=${POS_VENDOR_SITE:-/tmp/pos-vendor-site}
pidfile="$site.pid"
logfile="$site.log"
host=pos-vendor.example

stop() {
    if [ -f "$pidfile" ]; then
        pid=$(cat "$pidfile")
        # Only the server this script started: the pid must still be that http.server.
        if tr '\0' ' ' < "/proc/$pid/cmdline" 2>/dev/null | grep -q "http.server 80 .*--directory $site" && kill "$pid" 2>/dev/null; then
            for _ in $(seq 50); do kill -0 "$pid" 2>/dev/null || break; sleep 0.1; done
            echo "update-server.sh: stopped the update server (pid $pid)"
        else
            echo "update-server.sh: the update server (pid $pid) was not running"
        fi
        rm -f "$pidfile"
    else
        echo "update-server.sh: no update server running (no $pidfile)"
    fi
}

case "${1:-}" in
start)
    version=${2:-}
    if [ -z "$version" ]; then echo "usage: $0 start VERSION | $0 stop" >&2; exit 2; fi
    exe="$repo/src/bin/Debug/net48/SSI.EXE"
    [ -f "$exe" ] || { echo "update-server.sh: no SSI.EXE in src/bin/Debug/net48: build first (dotnet build src/EvleVia.vbproj)" >&2; exit 1; }
    [ -f "$pidfile" ] && stop
    if curl -s -o /dev/null --max-time 2 "http://127.0.0.1:80/"; then
        echo "update-server.sh: something else already answers on 127.0.0.1:80; stop it first" >&2
        exit 1
    fi

    if ! grep -Eq "^[[:space:]]*127\.0\.0\.1[[:space:]]+([^#]*[[:space:]])?$host([[:space:]]|$)" /etc/hosts; then
        echo "127.0.0.1 $host" >> /etc/hosts
    fi

    mkdir -p "$site/updates"
    printf '%s' "$version" > "$site/updates/GI.TXT"
    cp "$exe" "$site/updates/GI.EXE"
    cat > "$site/updates/GiChangeLog.htm" <<HTM
<html><head><title>Change log</title></head>
<body><h1>Change log</h1><p>Version $version: the latest build.</p></body></html>
HTM
    cp "$site/updates/GiChangeLog.htm" "$site/GiChangeLog.htm"

    python3 -m http.server 80 --bind 127.0.0.1 --directory "$site" >"$logfile" 2>&1 &
    echo $! > "$pidfile"
    for _ in $(seq 50); do
        if curl -sf -o /dev/null "http://127.0.0.1/updates/GI.TXT" && kill -0 "$(cat "$pidfile")" 2>/dev/null; then
            echo "update-server.sh: serving $site at http://$host/ (version $version, pid $(cat "$pidfile"))"
            exit 0
        fi
        kill -0 "$(cat "$pidfile")" 2>/dev/null || break
        sleep 0.2
    done
    echo "update-server.sh: the server did not answer; see $logfile" >&2
    stop >/dev/null
    exit 1
    ;;
stop)
    stop
    ;;
*)
    echo "usage: $0 start VERSION | $0 stop" >&2
    exit 2
    ;;
esac
