#!/bin/sh
# Stops the stand-in started by start.sh RUN_DIR, by its pid.
[ -f "$1/sqlserver.pid" ] && kill "$(cat "$1/sqlserver.pid")" && rm -f "$1/sqlserver.pid"
