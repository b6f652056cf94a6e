#!/usr/bin/env bash
# Builds the site and serves it on loopback: Mono's ASP.NET (fastcgi-mono-server4) behind nginx.
# Settings: PORT (nginx, default 8080) and FASTCGI_PORT (default 9000). Ctrl-C or TERM ends both.
set -euo pipefail
cd "$(dirname "$0")"
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-9000}
dotnet build src/App.vbproj
site=$(pwd)/src
tmp=$(mktemp -d)
chmod 755 "$tmp"
trap 'kill $(jobs -p) 2>/dev/null || true; wait || true; rm -rf "$tmp"' EXIT
trap 'exit 0' INT TERM
cat > "$tmp/nginx.conf" <<EOF
daemon off;
pid $tmp/nginx.pid;
error_log $tmp/error.log;
events {}
http {
    access_log off;
    client_body_temp_path $tmp/client_body;
    fastcgi_temp_path $tmp/fastcgi;
    proxy_temp_path $tmp/proxy;
    uwsgi_temp_path $tmp/uwsgi;
    scgi_temp_path $tmp/scgi;
    server {
        listen 127.0.0.1:$PORT;
        root $site;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$FASTCGI_PORT;
        }
    }
}
EOF
fastcgi-mono-server4 --applications=/:"$site" --socket=tcp:127.0.0.1:"$FASTCGI_PORT" &
nginx -p "$tmp" -e "$tmp/error.log" -c "$tmp/nginx.conf" &
echo "Serving http://127.0.0.1:$PORT/ (sign in through /stubs/SignIn.aspx, as the README shows)"
wait -n
