#!/bin/sh
# Starts the SQL Server Express stand-in (built by `dotnet build all.sln -c Release`):
# TDS on 127.0.0.1:${SQLSTUB_PORT:-14330}, SQL Browser on UDP 127.0.0.1:1434, user instances on RUN_DIR/sqlexpress.sock.
#   start.sh RUN_DIR   in the background: writes RUN_DIR/sqlserver.pid, RUN_DIR/sqlserver.log and RUN_DIR/ntlm_user
#                      (clients: export NTLM_USER_FILE=RUN_DIR/ntlm_user), returns once it listens; stop.sh RUN_DIR stops it.
#   start.sh           in the foreground (the caller keeps the pid), run dir /tmp/sqlserver-stub.
set -e
here=$(cd "$(dirname "$0")" && pwd)
exe="$here/bin/Release/net48/sqlserver.exe"
port=${SQLSTUB_PORT:-14330}
if [ -z "$1" ]; then
  mkdir -p /tmp/sqlserver-stub
  exec mono "$exe" /tmp/sqlserver-stub "$port"
fi
mkdir -p "$1"
run=$(cd "$1" && pwd)
echo 'WORKGROUP:user:pass' > "$run/ntlm_user"
rm -f "$run/sqlexpress.sock"
mono "$exe" "$run" "$port" > "$run/sqlserver.log" 2>&1 &
echo $! > "$run/sqlserver.pid"
for i in $(seq 100); do
  [ -S "$run/sqlexpress.sock" ] && exit 0
  kill -0 "$(cat "$run/sqlserver.pid")" 2>/dev/null || break
  sleep 0.1
done
cat "$run/sqlserver.log" >&2
exit 1
