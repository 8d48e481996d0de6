#!/bin/bash
# Builds everything in the build, starts the site with the SQL Server stand-in (on fresh data, unless a site
# already runs on 127.0.0.1:8080: then the tests use it) and runs the tests under Mono; stops what it started.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build all.sln -c Release -nologo -v q -clp:ErrorsOnly
# The SQL Server stand-in in a temp run dir, unless one runs (then site/data keeps its databases); clients sign in
# through NTLM_USER_FILE (any DOMAIN:USER:PASSWORD line: the stand-in does not check it).
sqlrun=$(mktemp -d /tmp/sqlserver.XXXXXX)
stop="rm -rf $sqlrun"
echo 'WORKGROUP:user:pass' > "$sqlrun/ntlm_user"
export NTLM_USER_FILE=${NTLM_USER_FILE:-$sqlrun/ntlm_user}
if ! ss -lun | grep -q '127.0.0.1:1434 '; then
  rm -f site/data/*.MDF*
  bash stubs/sqlserver/start.sh "$sqlrun"
  stop="bash stubs/sqlserver/stop.sh $sqlrun; $stop"
fi
trap "$stop" EXIT
# The Windows Forms program's web service (stand-in), unless one runs on 127.0.0.1:8090.
if ! ss -ltn | grep -q '127.0.0.1:8090 '; then
  stop="bash stubs/sqltqService/stop.sh; $stop"
  trap "$stop" EXIT
  bash stubs/sqltqService/start.sh
fi
if ! ss -ltn | grep -q '127.0.0.1:8080 '; then
  trap "bash site/stop.sh; $stop" EXIT
  bash site/start.sh
fi
# Tests that open forms need a display: an Xvfb one when none is set.
if [ -n "${DISPLAY:-}" ]; then mono tests/bin/Release/net48/Tests.exe "$@"
else xvfb-run -a -s "-screen 0 1280x1024x24" mono tests/bin/Release/net48/Tests.exe "$@"; fi
