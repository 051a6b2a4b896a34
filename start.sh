#!/usr/bin/env bash
# Builds the site and serves it on http://127.0.0.1:$PORT/ (8080 by default) until stopped:
# Mono's ASP.NET (fastcgi-mono-server4) behind nginx.
set -e
cd "$(dirname "$0")"
root="$PWD/src"
port="${PORT:-8080}"
fastcgi_port=$((port + 1))
dotnet build src/App.vbproj -nologo -v quiet
run=$(mktemp -d)
trap 'kill $(jobs -p) 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
chmod 755 "$run"
cat > "$run/nginx.conf" <<CONF
daemon off;
pid $run/nginx.pid;
error_log $run/error.log;
events {}
http {
    access_log off;
    client_body_temp_path $run/body;
    fastcgi_temp_path $run/fastcgi;
    proxy_temp_path $run/proxy;
    scgi_temp_path $run/scgi;
    uwsgi_temp_path $run/uwsgi;
    server {
        listen 127.0.0.1:$port;
        root $root;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$fastcgi_port;
        }
    }
}
CONF
MONO_IOMAP=all fastcgi-mono-server4 /applications=/:"$root" /socket=tcp:127.0.0.1:$fastcgi_port &
nginx -c "$run/nginx.conf" &
echo "Serving http://127.0.0.1:$port/SignIn.axd?userid=7&accountid=100&orgelementid=1"
wait -n
