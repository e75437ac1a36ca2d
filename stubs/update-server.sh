#!/usr/bin/env bash
# Starts or stops the update server stand-in (stubs/UpdateServer) on this machine: Mono's FastCGI
# server behind nginx on 127.0.0.1:8089, the address that the program's settings name.
# Usage: stubs/update-server.sh start|stop   (logs and pid files in stubs/UpdateServer/run/)
set -e
site=$(realpath "$(dirname "$0")/UpdateServer")
run="$site/run"

stop() {
    for pid in "$run"/*.pid; do
        [ -f "$pid" ] && kill "$(cat "$pid")" 2>/dev/null || true
        rm -f "$pid"
    done
}

if [ "$1" = stop ]; then stop; exit 0; fi

stop
mkdir -p "$run/tmp"
dotnet build "$site/UpdateServer.vbproj" -nologo -v quiet
cat > "$run/nginx.conf" <<CONF
daemon off;
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    access_log $run/nginx-access.log;
    client_body_temp_path $run/tmp/body;
    fastcgi_temp_path $run/tmp/fastcgi;
    proxy_temp_path $run/tmp/proxy;
    uwsgi_temp_path $run/tmp/uwsgi;
    scgi_temp_path $run/tmp/scgi;
    server {
        listen 127.0.0.1:8089;
        location / {
            root $site;
            include /etc/nginx/fastcgi.conf;
            fastcgi_pass 127.0.0.1:8090;
        }
    }
}
CONF
fastcgi-mono-server4 /applications=/:"$site" /socket=tcp:127.0.0.1:8090 > "$run/fastcgi.log" 2>&1 &
echo $! > "$run/fastcgi.pid"
nginx -c "$run/nginx.conf" > "$run/nginx.log" 2>&1 &
for i in $(seq 1 60); do
    if curl -sf "http://127.0.0.1:8089/WS_EntityUpdate.asmx" > /dev/null; then
        echo "Update server stand-in on http://127.0.0.1:8089/"
        exit 0
    fi
    sleep 1
done
echo "The update server stand-in did not answer; see $run/" >&2
exit 1
