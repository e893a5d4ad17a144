#!/usr/bin/env bash
# ./run.sh start : installs what this machine lacks, builds, starts PostgreSQL with the schema and serves the site on
#                  127.0.0.1:$PORT (8080 unless set) through nginx and fastcgi-mono-server4 (on $FASTCGI_PORT, 9000).
# ./run.sh test  : the same on a new, empty database, with Chromium, then runs the tests (they load tests/seed.sql).
set -euo pipefail
cd "$(dirname "$0")"
mode=${1:-start}
port=${PORT:-8080}
fastcgi_port=${FASTCGI_PORT:-9000}

need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v pg_ctlcluster >/dev/null || need+=(postgresql)
command -v fastcgi-mono-server4 >/dev/null || need+=(mono-fastcgi-server4)
command -v nginx >/dev/null || need+=(nginx)
packages="libjs-jquery libjs-jquery-ui libjs-jquery-ui-theme-cupertino"
[ "$mode" = test ] && packages="$packages chromium chromium-driver"
for package in $packages; do
    dpkg -s $package >/dev/null 2>&1 || need+=($package)
done
if [ ${#need[@]} -gt 0 ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi

dotnet build src/App.vbproj -nologo -v q
# jQuery, jQuery UI and its cupertino theme, from Debian's packages, where the page links them.
install -D -t site/Scripts /usr/share/javascript/jquery/jquery.min.js /usr/share/javascript/jquery-ui/jquery-ui.min.js
mkdir -p site/jqueryui/css/cupertino
cp /usr/share/javascript/jquery-ui-themes/cupertino/jquery-ui.min.css site/jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css
cp -r /usr/share/javascript/jquery-ui-themes/cupertino/images site/jqueryui/css/cupertino/

# PostgreSQL: the first cluster on this machine, with the role and database that web.config names.
read -r version cluster _ < <(pg_lsclusters -h | head -n 1)
pg_ctlcluster "$version" "$cluster" start >/dev/null 2>&1 || true
psql_admin() { su postgres -c "psql -q -v ON_ERROR_STOP=1 $*"; }
psql_admin "-tc \"SELECT 1 FROM pg_roles WHERE rolname = 'pharmacy'\"" | grep -q 1 ||
    psql_admin "-c \"CREATE ROLE pharmacy LOGIN PASSWORD 'pharmacy'\""
if [ "$mode" = test ]; then
    psql_admin "-c 'DROP DATABASE IF EXISTS pharmacy WITH (FORCE)'"
fi
if ! psql_admin "-tc \"SELECT 1 FROM pg_database WHERE datname = 'pharmacy'\"" | grep -q 1; then
    psql_admin "-c 'CREATE DATABASE pharmacy OWNER pharmacy'"
    PGPASSWORD=pharmacy psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U pharmacy -d pharmacy -f src/Schema.sql
fi

# The site: nginx on 127.0.0.1:$port hands every request to fastcgi-mono-server4, which serves site/.
run=$PWD/.run
mkdir -p "$run"
pkill -f "nginx: master process nginx -c .*/\.run/nginx\.conf" || true
pkill -f "fastcgi-mono-server4.exe .*/socket=tcp:127.0.0.1:$fastcgi_port" || true
sleep 1
cat > "$run/nginx.conf" <<CONF
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    access_log off;
    client_body_temp_path $run;
    fastcgi_temp_path $run;
    server {
        listen 127.0.0.1:$port;
        root $PWD/site;
        location / {
            fastcgi_split_path_info ^(.+\.aspx)(/.*)\$;
            fastcgi_pass 127.0.0.1:$fastcgi_port;
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO \$fastcgi_path_info;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
        }
    }
}
CONF
nginx -c "$run/nginx.conf" -p "$run/"
setsid fastcgi-mono-server4 /applications=/:"$PWD/site" /socket=tcp:127.0.0.1:$fastcgi_port > "$run/mono.log" 2>&1 < /dev/null &
for _ in $(seq 60); do
    curl -sf -o /dev/null "http://127.0.0.1:$port/SignIn.aspx" && break
    sleep 1
done
echo "The PO Request page: http://127.0.0.1:$port/PharmacyStore/PORequest.aspx"

if [ "$mode" = test ]; then
    dotnet test tests/App.Tests.vbproj -nologo
fi
