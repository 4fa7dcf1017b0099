#!/bin/bash
# Builds the page, creates its database from the schema and the stubs/ seed when there is none,
# and serves it with fastcgi-mono-server4 behind nginx on 127.0.0.1:$PORT (default 8080) until stopped.
# SITE (default src) is the site folder; another folder gets a copy of the built site.
set -e
cd "$(dirname "$0")"
PORT=${PORT:-8080}
SITE=$(realpath "${SITE:-src}")
dotnet build src/App.vbproj -nologo -v q
[ "$SITE" = "$PWD/src" ] || cp -r src/bin src/web.config "$SITE"/
mkdir -p "$SITE/App_Data"
[ -f "$SITE/App_Data/Eclaim.db" ] || cat src/App_Data/Schema.sql stubs/seed.sql | sqlite3 "$SITE/App_Data/Eclaim.db"
run=$(mktemp -d)
mkdir -p "$run/logs"
cat > "$run/nginx.conf" <<CONF
daemon off;
pid nginx.pid;
error_log logs/error.log;
events {}
http {
    access_log off;
    client_body_temp_path tmp; fastcgi_temp_path tmp; proxy_temp_path tmp; uwsgi_temp_path tmp; scgi_temp_path tmp;
    server {
        listen 127.0.0.1:$PORT;
        root $SITE;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$((PORT + 1));
        }
    }
}
CONF
trap 'kill $(jobs -p) 2>/dev/null' EXIT
fastcgi-mono-server4 /applications=/:"$SITE" /socket=tcp:127.0.0.1:$((PORT + 1)) &
nginx -p "$run" -c nginx.conf &
echo "http://127.0.0.1:$PORT/Insurance/EclaimSettings.aspx"
wait
