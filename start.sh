#!/usr/bin/env bash
# Builds the site and serves it on 127.0.0.1:$PORT (8080 unless told otherwise):
# Mono's ASP.NET under fastcgi-mono-server4, behind nginx. Ctrl+C stops both.
set -eu
cd "$(dirname "$0")"
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-$((PORT + 1))}
site=$PWD/src
run=$PWD/.run/$PORT
dotnet build src/App.vbproj -nologo -v q
[ -f "$site/App_Data/employees.db" ] || sqlite3 "$site/App_Data/employees.db" < "$site/App_Data/employees.sql"
mkdir -p "$run"
cat > "$run/nginx.conf" <<CONF
daemon off;
pid $run/nginx.pid;
error_log $run/error.log;
events {}
http {
    access_log off;
    client_body_temp_path $run;
    fastcgi_temp_path $run;
    server {
        listen 127.0.0.1:$PORT;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$FASTCGI_PORT;
        }
    }
}
CONF
trap 'kill $(jobs -p) 2>/dev/null' EXIT
fastcgi-mono-server4 /applications=/:"$site" /socket=tcp:127.0.0.1:$FASTCGI_PORT &
nginx -p "$run" -c "$run/nginx.conf" &
echo "Employee Search: http://127.0.0.1:$PORT/OP/Employeesearch.aspx"
wait -n
