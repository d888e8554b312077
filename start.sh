#!/usr/bin/env bash
# Builds the page, starts PostgreSQL, the Mono FastCGI server and nginx, and serves the site
# at http://127.0.0.1:8080/HK/DepartmentCleaningRequestStatus.aspx?RepNo=1 (or RepNo=2).
set -e
root=$(cd "$(dirname "$0")" && pwd)
run=$root/.run
mkdir -p "$run"

dotnet build "$root/src/App.vbproj" -nologo -v q

pg_ctlcluster 15 main start 2>/dev/null || pg_ctlcluster 15 main status >/dev/null
sql() { runuser -u postgres -- psql -qtA "$@"; }
[ "$(sql -c "SELECT 1 FROM pg_roles WHERE rolname = 'housekeeping'")" = 1 ] ||
  sql -c "CREATE ROLE housekeeping LOGIN PASSWORD 'housekeeping'"
for db in housekeeping payroll; do
  [ "$(sql -c "SELECT 1 FROM pg_database WHERE datname = '$db'")" = 1 ] ||
    sql -c "CREATE DATABASE $db OWNER housekeeping"
done
PGPASSWORD=housekeeping psql -qX -h localhost -U housekeeping -d housekeeping -v ON_ERROR_STOP=1 -f "$root/src/schema.sql"

[ -f "$run/nginx.pid" ] && nginx -p "$run" -c "$run/nginx.conf" -s stop 2>/dev/null || true
[ -f "$run/fastcgi.pid" ] && kill "$(cat "$run/fastcgi.pid")" 2>/dev/null || true
sleep 1
cat > "$run/nginx.conf" <<CONF
pid $run/nginx.pid;
error_log $run/nginx.log;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:8080;
        root $root/web;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_pass 127.0.0.1:9123;
        }
    }
}
CONF
nohup fastcgi-mono-server4 /applications=/:"$root/web" /socket=tcp:127.0.0.1:9123 >"$run/fastcgi.log" 2>&1 &
echo $! > "$run/fastcgi.pid"
nginx -p "$run" -c "$run/nginx.conf"

url=http://127.0.0.1:8080/HK/DepartmentCleaningRequestStatus.aspx?RepNo=1
for i in $(seq 60); do
  curl -sf -o /dev/null "$url" && { echo "Serving $url"; exit 0; }
  sleep 1
done
echo "The site did not answer; see $run/fastcgi.log" >&2
exit 1
