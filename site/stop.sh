#!/bin/bash
# Stops what start.sh started, by the pids in its run folder (same SITE / RUN settings).
here=$(cd "$(dirname "$0")" && pwd)
SITE=$(cd "${SITE:-$here}" && pwd); RUN=${RUN:-$SITE/run}
[ -f "$RUN/nginx.pid" ] && kill -QUIT "$(cat "$RUN/nginx.pid")"
[ -f "$RUN/fcgi.pid" ] && kill "$(cat "$RUN/fcgi.pid")" && rm "$RUN/fcgi.pid"
sh "$here/../stubs/sqlserver/stop.sh" "$RUN"
exit 0
