#!/usr/bin/env bash
# Builds the page and starts it on 127.0.0.1: a private MariaDB (port 3307, as src/Web.config says)
# holding the schema and a few sample rows, fastcgi-mono-server4 and nginx.
#   bash run.sh        serves until Ctrl-C
#   bash run.sh test   serves, runs the tests in tests/ and stops
set -euo pipefail
cd "$(dirname "$0")"
root=$PWD
state=${STATE_DIR:-/tmp/issue-marking}
web_port=${WEB_PORT:-8088}
fcgi_port=${FCGI_PORT:-9088}

dotnet build src/App.vbproj -nologo -v q
dotnet build stubs/SignIn.vbproj -nologo -v q

rm -rf "$state" && mkdir -p "$state/db" "$state/nginx"
trap 'kill $(jobs -p) 2>/dev/null; wait' EXIT

mariadb-install-db --datadir="$state/db" --user=root --auth-root-authentication-method=normal >/dev/null
mariadbd --datadir="$state/db" --user=root --socket="$state/db.sock" --port=3307 --bind-address=127.0.0.1 \
  --sql-mode=NO_BACKSLASH_ESCAPES --log-error="$state/db.log" &
until mariadb-admin --socket="$state/db.sock" ping >/dev/null 2>&1; do sleep 0.5; done
mariadb --socket="$state/db.sock" -e "CREATE DATABASE mediware"
mariadb --socket="$state/db.sock" mediware < src/App_Data/schema.sql
mariadb --socket="$state/db.sock" mediware <<'SQL'
INSERT INTO outlet VALUES ('OC1', 'Central Store'), ('PH1', 'Main Pharmacy'), ('W1', 'Ward One'), ('W2', 'Ward Two');
INSERT INTO DEPTISSUEMAST VALUES
  ('DI-1001', 'RQ-501', '2026-12-01', 'General Medicine', 'Dressing Kit', 'OC1', 'W1', 'Asha'),
  ('DI-1002', 'RQ-502', '2026-12-02', 'Orthopaedics', 'Suture Kit', 'OC1', 'W2', 'Ravi'),
  ('DI-2001', 'RQ-601', '2026-12-03', 'Paediatrics', NULL, 'PH1', 'W1', 'Meena');
SQL

fastcgi-mono-server4 /applications=/:"$root/src/" /socket=tcp:127.0.0.1:$fcgi_port >"$state/fastcgi.log" 2>&1 &
cat > "$state/nginx.conf" <<CONF
pid $state/nginx.pid;
error_log $state/nginx/error.log;
events {}
http {
  access_log off;
  client_body_temp_path $state/nginx/body;
  proxy_temp_path $state/nginx/proxy;
  fastcgi_temp_path $state/nginx/fastcgi;
  uwsgi_temp_path $state/nginx/uwsgi;
  scgi_temp_path $state/nginx/scgi;
  server {
    listen 127.0.0.1:$web_port;
    root $root/src;
    location /App_Data { deny all; }
    location / {
      fastcgi_pass 127.0.0.1:$fcgi_port;
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
    }
  }
}
CONF
nginx -c "$state/nginx.conf" -g 'daemon off;' &
until curl -s -o /dev/null "http://127.0.0.1:$web_port/Login.aspx"; do sleep 0.5; done

page="/Indent/DepartmentIssueMarking.aspx?Module=CD"
echo "Open http://127.0.0.1:$web_port$page"
echo "It sends you to the sign-in stand-in; to sign in at once, open"
echo "http://127.0.0.1:$web_port/Login.aspx?User=admin&OutletCode=OC1&PHCode=PH1&IndentOutletCode=OC1&ReturnUrl=$(printf %s "$page" | sed 's/?/%3F/; s/=/%3D/')"
if [ "${1:-}" = test ]; then
  dotnet build tests/Tests.vbproj -nologo -v q
  export PAGE_URL="http://127.0.0.1:$web_port" LOG_FILE="$root/src/App_Data/ErrorLog.txt"
  mono "$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" tests/bin/Tests.dll
else
  wait
fi
