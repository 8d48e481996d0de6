#!/bin/bash
# Starts the site on 127.0.0.1: the SQL Server stand-in (unless it already runs), fastcgi-mono-server4 and nginx.
# Settings (environment): SITE (site folder, default this one), PORT (nginx, 8080), FCGI_PORT (9000), RUN (pids, logs, config; default $SITE/run).
# stop.sh (same settings) stops what this started.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
SITE=$(cd "${SITE:-$here}" && pwd); PORT=${PORT:-8080}; FCGI_PORT=${FCGI_PORT:-9000}; RUN=${RUN:-$SITE/run}
mkdir -p "$RUN/temp" "$SITE/bin" "$SITE/IMGE"
bash "$here/spellings.sh" "$SITE"
# The g4 way (mono-notes §4): with PrecompiledApp.config, Mono takes the application class ASP.global_asax from the DLL.
cat > "$SITE/bin/App_global.asax.compiled" <<'EOF'
<?xml version="1.0" encoding="utf-8"?>
<preserve resultType="8" virtualPath="/global.asax" hash="0" filehash="0" flags="150000" assembly="校园资源信息管理系统" type="ASP.global_asax">
    <filedeps>
        <filedep name="/global.asax" />
    </filedeps>
</preserve>
EOF
# The SQL Server stand-in (its start.sh writes sqlserver.pid and ntlm_user into $RUN); gss-ntlmssp reads the
# Windows sign-in of the connection strings from NTLM_USER_FILE (the stand-in does not check it).
ss -lun | grep -q '127.0.0.1:1434 ' || sh "$here/../stubs/sqlserver/start.sh" "$RUN"
[ -f "$RUN/ntlm_user" ] || echo 'WORKGROUP:user:pass' > "$RUN/ntlm_user"
export NTLM_USER_FILE=$RUN/ntlm_user
# No file watching: the licence check writes bin/App_Webjvbrhlbwr.dll on the first counted load, and a watched bin/
# would restart the application in the middle of that request (restart the site after a rebuild instead).
(cd "$SITE"; MONO_IOMAP=all MONO_MANAGED_WATCHER=disabled exec fastcgi-mono-server4 /applications=/:"$SITE" /socket=tcp:127.0.0.1:$FCGI_PORT /printlog /loglevels=Standard) > "$RUN/fcgi.log" 2>&1 &
echo $! > "$RUN/fcgi.pid"
until ss -ltn | grep -q "127.0.0.1:$FCGI_PORT "; do sleep 0.1; done
cat > "$RUN/nginx.conf" <<EOF
worker_processes 1;
pid $RUN/nginx.pid;
error_log $RUN/error.log;
events { worker_connections 256; }
http {
  include /etc/nginx/mime.types;
  access_log $RUN/access.log;
  client_body_temp_path $RUN/temp/body;  fastcgi_temp_path $RUN/temp/fastcgi;
  proxy_temp_path $RUN/temp/proxy;  uwsgi_temp_path $RUN/temp/uwsgi;  scgi_temp_path $RUN/temp/scgi;
  server {
    listen 127.0.0.1:$PORT;
    server_name localhost;
    root $SITE;
    client_max_body_size 20m;
    charset utf-8;
    location ~* (^|/)(bin|obj|run|data|app_code|app_data)(/|\$) { return 404; }
    location / {
      fastcgi_pass 127.0.0.1:$FCGI_PORT;
      include /etc/nginx/fastcgi.conf;
      fastcgi_index INDEX.ASPX;
    }
  }
}
EOF
nginx -p "$RUN" -c "$RUN/nginx.conf"
# /web.config answers 403 from ASP.NET once the application runs (a home-page load would count in the trial).
until [ "$(curl -s -o /dev/null -w '%{http_code}' http://127.0.0.1:$PORT/web.config)" = 403 ]; do sleep 0.2; done
echo "site: http://127.0.0.1:$PORT/"
