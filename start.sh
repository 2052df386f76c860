#!/usr/bin/env bash
# Builds the site, starts PostgreSQL and loads the database, then serves the site with fastcgi-mono-server4
# behind nginx, both on 127.0.0.1, until stopped (Ctrl+C).
set -euo pipefail
cd "$(dirname "$0")"
here=$PWD
port=${PORT:-8080}
fastcgi_port=${FASTCGI_PORT:-9000}

dotnet build src/App.vbproj

pg_lsclusters -h | grep -q "^15 *main .*online" || pg_ctlcluster 15 main start
as_postgres() { runuser -u postgres -- "$@"; }
as_postgres psql -tAc "SELECT 1 FROM pg_roles WHERE rolname = 'lab'" | grep -q 1 || as_postgres psql -c "CREATE ROLE lab LOGIN PASSWORD 'lab'"
as_postgres psql -tAc "SELECT 1 FROM pg_database WHERE datname = 'lab'" | grep -q 1 || as_postgres createdb -O lab lab
for sql in db/schema.sql stubs/sample-data.sql; do
    [ -f "$sql" ] && PGOPTIONS=--client-min-messages=warning psql -q -v ON_ERROR_STOP=1 "postgresql://lab:lab@127.0.0.1/lab" -f "$sql"
done

run=$(mktemp -d /tmp/labsite.XXXXXX)
cat > "$run/nginx.conf" <<CONF
daemon off;
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    access_log $run/nginx-access.log;
    client_body_temp_path $run;
    server {
        listen 127.0.0.1:$port;
        root $here/site;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$fastcgi_port;
        }
    }
}
CONF
trap "kill \$(jobs -p) 2>/dev/null" EXIT
trap "exit 143" INT TERM
fastcgi-mono-server4 /applications=/:"$here/site/" /socket=tcp:127.0.0.1:$fastcgi_port > "$run/fastcgi.log" 2>&1 &
nginx -c "$run/nginx.conf" &
echo "Open (signs in, then shows the sample bill): http://127.0.0.1:$port/Login.aspx?UserCode=LABUSER&UserName=Lab%20User&HoCode=H01&LbCode=LB01&OutletCode=OU01&ReturnUrl=%2FLabResult%2FResultSemenAnalysis.aspx%3FbmcCnt%3D1%26BmcSlno%3DB1001%26Mainpro%3DCP01%26Subpro%3DSA01%26namemainproc%3DSemen%2520Analysis%26ptType%3D"
echo "Logs: $run"
wait
