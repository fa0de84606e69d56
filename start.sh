#!/usr/bin/env bash
# Serves the Amortization Chart page from src/ (build it first: dotnet build src/App.vbproj) with
# Mono's FastCGI server behind nginx, both on 127.0.0.1; Ctrl+C (or TERM) stops both.
set -eu
root=$(cd "$(dirname "$0")/src" && pwd)
port=${PORT:-8080}
fcgi=$((port + 1))
tmp=$(mktemp -d)
trap 'kill $(jobs -p) 2>/dev/null; wait; rm -rf "$tmp"' EXIT
trap 'exit 0' INT TERM

cat > "$tmp/nginx.conf" <<CONF
daemon off;
pid $tmp/nginx.pid;
error_log $tmp/error.log;
events {}
http {
    access_log off;
    client_body_temp_path $tmp;
    fastcgi_temp_path $tmp;
    server {
        listen 127.0.0.1:$port;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME $root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_pass 127.0.0.1:$fcgi;
        }
    }
}
CONF

fastcgi-mono-server4 /applications=/:"$root" /socket=tcp:127.0.0.1:$fcgi &
nginx -p "$tmp" -e "$tmp/error.log" -c "$tmp/nginx.conf" &
echo "http://127.0.0.1:$port/AmortizationChart_JALROTOR.aspx"
wait
