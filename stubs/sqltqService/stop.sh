#!/bin/bash
# Stops what start.sh started, by the pids in its run folder (same RUN setting).
here=$(cd "$(dirname "$0")" && pwd)
RUN=${RUN:-$here/run}
[ -f "$RUN/nginx.pid" ] && kill -QUIT "$(cat "$RUN/nginx.pid")"
for p in fcgi sqlserver; do
  [ -f "$RUN/$p.pid" ] && kill "$(cat "$RUN/$p.pid")" && rm "$RUN/$p.pid"
done
exit 0
