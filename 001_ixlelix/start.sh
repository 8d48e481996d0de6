#!/bin/bash
# Starts the Windows Forms program (远程教学与题库管理平台, build it first: dotnet build all.sln -c Release) under Mono:
# the SQL Server Express stand-in for 本机SQL2005数据库 (unless one runs; run dir $SQLRUN, default /tmp/ixlelix-sql),
# NTLM_USER_FILE for the Windows sign-in, an Xvfb display (1280x1024, its number printed) when DISPLAY is not set,
# then ixlelix.exe in its build folder (sqlserver.txt lands there; the trial files: README). Stops what it started on exit.
set -e
here=$(cd "$(dirname "$0")" && pwd)
run=${SQLRUN:-/tmp/ixlelix-sql}
stop=":"
if ! ss -lun | grep -q '127.0.0.1:1434 '; then
  bash "$here/../stubs/sqlserver/start.sh" "$run"
  stop="bash $here/../stubs/sqlserver/stop.sh $run"
fi
[ -n "$NTLM_USER_FILE" ] || { mkdir -p "$run"; [ -f "$run/ntlm_user" ] || echo 'WORKGROUP:user:pass' > "$run/ntlm_user"; export NTLM_USER_FILE=$run/ntlm_user; }
if [ -z "$DISPLAY" ]; then
  n=20; while [ -e /tmp/.X$n-lock ]; do n=$((n+1)); done
  Xvfb :$n -screen 0 1280x1024x24 -nolisten tcp & xvfb=$!
  stop="kill $xvfb; $stop"
  export DISPLAY=:$n
  echo "DISPLAY=:$n (screenshot: DISPLAY=:$n import -window root shot.png)"
  sleep 1
fi
# A printer is a device that isn't here: Mono's print preview still needs a queue, so a PDF one (cups-pdf) is made.
if command -v cupsd >/dev/null; then
  pgrep -x cupsd >/dev/null || cupsd
  lpstat -v PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
  lpadmin -d PDF
fi
trap "$stop" EXIT
cd "$here/src/bin/Release/net48"
mono ixlelix.exe
