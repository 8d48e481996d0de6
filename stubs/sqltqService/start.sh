#!/bin/bash
# Starts the stand-in web service sqltqService.asmx (the Windows Forms program's web mode) on 127.0.0.1: the SQL Server
# stand-in (unless it already runs), fastcgi-mono-server4 and nginx, as the site does but on its own ports and temp folder.
# Settings (environment): PORT (nginx, 8090), FCGI_PORT (9010), RUN (pids, logs, config, temp; default this folder's run/).
# At login the program's server name is 127.0.0.1:PORT. stop.sh (same RUN) stops what this started.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
PORT=${PORT:-8090}; FCGI_PORT=${FCGI_PORT:-9010}; RUN=${RUN:-$here/run}
mkdir -p "$RUN/temp"
export NTLM_USER_FILE=${NTLM_USER_FILE:-$RUN/ntlm_user}
[ -f "$NTLM_USER_FILE" ] || echo "WORKGROUP:$(whoami):password" > "$NTLM_USER_FILE"
ss -lun | grep -q '127.0.0.1:1434 ' || bash "$here/../sqlserver/start.sh" "$RUN"
# TMPDIR: its own ASP.NET compilation folder, apart from the site's; no DISPLAY, so nothing opens a window.
(cd "$here"; unset DISPLAY; TMPDIR="$RUN/temp" exec fastcgi-mono-server4 /applications=/:"$here" /socket=tcp:127.0.0.1:$FCGI_PORT /printlog /loglevels=Standard) > "$RUN/fcgi.log" 2>&1 &
echo $! > "$RUN/fcgi.pid"
until ss -ltn | grep -q "127.0.0.1:$FCGI_PORT "; do sleep 0.1; done
cat > "$RUN/nginx.conf" <<EOF2
worker_processes 1;
pid $RUN/nginx.pid;
error_log $RUN/error.log;
events { worker_connections 256; }
http {
  access_log $RUN/access.log;
  client_body_temp_path $RUN/temp/body;  fastcgi_temp_path $RUN/temp/fastcgi;
  proxy_temp_path $RUN/temp/proxy;  uwsgi_temp_path $RUN/temp/uwsgi;  scgi_temp_path $RUN/temp/scgi;
  server {
    listen 127.0.0.1:$PORT;
    server_name localhost;
    root $here;
    client_max_body_size 20m;
    location ~* (^|/)(bin|obj|run)(/|\$) { return 404; }
    location / {
      fastcgi_pass 127.0.0.1:$FCGI_PORT;
      include /etc/nginx/fastcgi.conf;
    }
  }
}
EOF2
nginx -p "$RUN" -c "$RUN/nginx.conf"
until [ "$(curl -s -o /dev/null -w '%{http_code}' http://127.0.0.1:$PORT/web.config)" = 403 ]; do sleep 0.2; done
echo "sqltqService: http://127.0.0.1:$PORT/sqltqService.asmx"
