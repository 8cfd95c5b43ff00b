#!/usr/bin/env bash
# Stops what start.sh started, by the ids it recorded.
RUN="${RUN_DIR:-/tmp/backend-run}"
[ -f "$RUN/nginx.pid" ] && kill "$(cat "$RUN/nginx.pid")" 2>/dev/null
[ -f "$RUN/pids" ] && while read -r p; do kill "$p" 2>/dev/null; done < <(tac "$RUN/pids")
rm -f "$RUN/pids"
