#!/usr/bin/env bash
# Builds the site, prepares PostgreSQL (role, database, schema and sample data when missing) and
# serves ~/Billing/BillingParameter.aspx with fastcgi-mono-server4 behind nginx on 127.0.0.1.
# Without arguments it serves until Ctrl+C; with a command (./start.sh dotnet test tests) it runs
# that command against the started site, then stops. Ports: PORT (nginx) and FCGI_PORT.
set -euo pipefail
cd "$(dirname "$0")"
root=$PWD
PORT=${PORT:-8080}
FCGI_PORT=${FCGI_PORT:-9000}

dotnet build src/App.vbproj -nologo -v q
[ -d node_modules/jquery-ui ] || npm install --no-audit --no-fund

# The role and database are the ones in src/web.config's connection string.
pg_ctlcluster 15 main start >/dev/null 2>&1 || true
admin() { runuser -u postgres -- psql -qtAc "$1"; }
[ "$(admin "SELECT 1 FROM pg_roles WHERE rolname = 'cas'")" = 1 ] || admin "CREATE ROLE cas LOGIN PASSWORD 'cas'"
[ "$(admin "SELECT 1 FROM pg_database WHERE datname = 'cas'")" = 1 ] || admin "CREATE DATABASE cas OWNER cas"
db() { PGPASSWORD=cas psql -h 127.0.0.1 -U cas -d cas -qtA -v ON_ERROR_STOP=1 "$@"; }
[ "$(db -c "SELECT to_regclass('billcounter') IS NOT NULL")" = t ] || { db -f db/schema.sql; db -f db/sample.sql; }

run=$(mktemp -d)
modules=$root/node_modules
cat > "$run/nginx.conf" <<CONF
user root;
daemon off;
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    include /etc/nginx/mime.types;
    access_log off;
    client_body_temp_path $run/body;
    fastcgi_temp_path $run/fastcgi;
    proxy_temp_path $run/proxy;
    uwsgi_temp_path $run/uwsgi;
    scgi_temp_path $run/scgi;
    server {
        listen 127.0.0.1:$PORT;
        root $root/src;
        location = /jqueryui/js/jquery.min.js { alias $modules/jquery/dist/jquery.min.js; }
        location = /jqueryui/js/jquery-ui.min.js { alias $modules/jquery-ui/dist/jquery-ui.min.js; }
        location = /jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css { alias $modules/jquery-ui/dist/themes/base/jquery-ui.min.css; }
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$FCGI_PORT;
        }
    }
}
CONF
fastcgi-mono-server4 /applications=/:"$root/src" /socket=tcp:127.0.0.1:$FCGI_PORT > "$run/fastcgi.log" 2>&1 &
fastcgi=$!
nginx -c "$run/nginx.conf" &
nginx=$!
trap 'kill $fastcgi $nginx 2>/dev/null; wait $fastcgi $nginx 2>/dev/null; rm -rf "$run"' EXIT
trap 'exit 130' INT TERM

export SITE_URL=http://127.0.0.1:$PORT SITE_DIR=$root/src
for i in $(seq 120); do
    curl -sf -o /dev/null "$SITE_URL/Login.aspx" && break
    sleep 1
done
echo "Open $SITE_URL/Billing/BillingParameter.aspx (sign in with HoCode 1, OutletCode 1, CounterCode 1)"
if [ $# -gt 0 ]; then
    "$@"
else
    wait $fastcgi
fi
