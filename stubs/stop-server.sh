#!/bin/bash
# Stops the stand-in for the maker's server started by start-server.sh.
# The /etc/hosts lines stay, so the maker's host names keep pointing at this machine
# (nothing answers there once stopped: the program goes on offline).
set -uo pipefail

DIR="${TA_SERVER_DIR:-/tmp/techassist-server}"
PIDFILE="$DIR/run/server.pid"

[ -f "$PIDFILE" ] || { echo "TechAssist server stand-in not running"; exit 0; }
pid="$(cat "$PIDFILE")"
if [ -n "$pid" ] && grep -qa "server.py" "/proc/$pid/cmdline" 2>/dev/null; then
    # Running = exists and is not a zombie waiting for its parent to reap it.
    running() { [ -e "/proc/$pid" ] && ! grep -q '^State:[[:space:]]*Z' "/proc/$pid/status" 2>/dev/null; }
    kill -TERM "$pid"
    for _ in $(seq 50); do
        running || break
        sleep 0.1
    done
    running && kill -KILL "$pid"
    echo "TechAssist server stand-in stopped (pid $pid)"
else
    echo "TechAssist server stand-in not running"
fi
rm -f "$PIDFILE"
