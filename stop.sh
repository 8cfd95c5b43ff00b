#!/usr/bin/env bash
# Stops what start.sh started, by the ids it recorded, and waits until they have ended.
RUN="${RUN_DIR:-/tmp/backend-run}"
[ -f "$RUN/nginx.pid" ] && kill "$(cat "$RUN/nginx.pid")" 2>/dev/null
[ -f "$RUN/pids" ] || exit 0
pids=$(tac "$RUN/pids")
for p in $pids; do kill "$p" 2>/dev/null; done
for _ in $(seq 1 40); do alive=0; for p in $pids; do kill -0 "$p" 2>/dev/null && alive=1; done; [ $alive = 0 ] && break; sleep 0.25; done
rm -f "$RUN/pids"
