#!/usr/bin/env bash
# Builds the site, creates its database from the shipped schema when it is absent, and serves it with
# fastcgi-mono-server4 behind nginx, both on 127.0.0.1, until stopped (Ctrl+C).
# Settings: PORT (default 8080; the FastCGI host takes PORT+1), SITE (the site folder, default src/).
set -euo pipefail
cd "$(dirname "$0")"
PORT=${PORT:-8080}
SITE=$(realpath "${SITE:-src}")
RUN=$PWD/.run/$PORT

dotnet build src/App.vbproj -nologo -v q
[ -f "$SITE/App_Data/RadiologyParameter.db" ] || sqlite3 "$SITE/App_Data/RadiologyParameter.db" < src/App_Data/RadiologyParameter.sql

mkdir -p "$RUN"
cat > "$RUN/nginx.conf" <<EOF
daemon off;
pid $RUN/nginx.pid;
error_log $RUN/error.log;
events { worker_connections 64; }
http {
    access_log $RUN/access.log;
    client_body_temp_path $RUN/body;
    fastcgi_temp_path $RUN/fastcgi;
    server {
        listen 127.0.0.1:$PORT;
        root $SITE;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_pass 127.0.0.1:$((PORT + 1));
        }
    }
}
EOF

# stubs/ first on the PATH, so that Mono's VB provider finds stubs/vbnc when it compiles the page.
export PATH=$PWD/stubs:$PATH
trap 'kill $(jobs -p) 2>/dev/null' EXIT
fastcgi-mono-server4 /applications=/:"$SITE" /socket=tcp:127.0.0.1:$((PORT + 1)) &
nginx -e "$RUN/error.log" -p "$RUN" -c "$RUN/nginx.conf" &
echo "Open http://127.0.0.1:$PORT/Radiology/RadiologyParameterSetting.aspx"
wait
