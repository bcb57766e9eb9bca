#!/usr/bin/env bash
# Builds App.dll, lays out the precompiled site in out/site and serves it with Mono's
# fastcgi-mono-server4 behind nginx on 127.0.0.1:$PORT. With no arguments it serves until
# stopped; with a command (bash serve.sh dotnet test tests) it runs that command against the
# site, then stops both servers and exits with the command's status.
set -eu
cd "$(dirname "$0")"
PORT=${PORT:-8080} FASTCGI_PORT=${FASTCGI_PORT:-9000}
export PORT
dotnet build -nologo -v q src/App.vbproj
dotnet build -nologo -v q stubs/SignIn.vbproj
out=$PWD/out site=$PWD/out/site
rm -rf "$site" && mkdir -p "$site/bin" "$site/Billing" "$site/stubs" "$out/nginx"
cp src/PrecompiledApp.config "$site/"
cp src/bin/Debug/net48/App.dll src/PaymentMode.aspx.compiled "$site/bin/"
cp src/PaymentMode.aspx "$site/Billing/"
cp stubs/bin/Debug/net48/SignIn.dll "$site/bin/"
cp stubs/web.config "$site/stubs/"
cat > "$out/nginx/nginx.conf" <<CONF
daemon off;
pid $out/nginx/nginx.pid;
error_log $out/nginx/error.log;
events {}
http {
    access_log off;
    client_body_temp_path $out/nginx;
    server {
        listen 127.0.0.1:$PORT;
        location / {
            root $site;
            fastcgi_pass 127.0.0.1:$FASTCGI_PORT;
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
        }
    }
}
CONF
fastcgi-mono-server4 /applications=/:"$site" /socket=tcp:127.0.0.1:$FASTCGI_PORT > "$out/fastcgi.log" 2>&1 &
fastcgi=$!
nginx -c "$out/nginx/nginx.conf" &
web=$!
trap 'kill $web $fastcgi 2>/dev/null; wait 2>/dev/null' EXIT
trap exit INT TERM
for port in $FASTCGI_PORT $PORT; do
    for i in $(seq 60); do (exec 3<>/dev/tcp/127.0.0.1/$port) 2>/dev/null && break; sleep 1; done
done
echo "Serving http://127.0.0.1:$PORT/Billing/PaymentMode.aspx?amt=12.50"
if [ $# -gt 0 ]; then "$@"; else wait; fi
