#!/usr/bin/env bash
# Starts the ZalroVel web service on Mono's ASP.NET: fastcgi-mono-server4 behind nginx, both on
# 127.0.0.1, at http://127.0.0.1:$ZALROVEL_PORT/armawebservice/service1.asmx (port 8085 unless set).
# Builds the service's DLL and the stand-in servers (stubs/), prepares the data folders that
# Web.config names, lays out the web application (service1.asmx, Web.config, resources/, bin/) in
# $data/app, and returns once the service answers. `start-webservice.sh stop` stops it all.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
data=/var/tmp/zalrovel
app=$data/app
run=$data/run
port=${ZALROVEL_PORT:-8085}
fcgi_port=$((port + 1000))

stop() {
    for f in "$run"/fastcgi.pid "$run"/nginx.pid; do
        [ -f "$f" ] && kill "$(cat "$f")" 2>/dev/null || true
        rm -f "$f"
    done
    pkill -x zalrovel_server 2>/dev/null || true
    pkill -x ts3server_win32 2>/dev/null || true
}
if [ "${1:-}" = stop ]; then stop; exit 0; fi
stop

mkdir -p "$data/server/MPMissions" "$data/server/profiles" "$data/teamspeak" "$run"
dotnet build -v q -nologo "$here/src/ZalroVelWebService.csproj"
rm -rf "$app"
mkdir -p "$app"
cp -r "$here/src/service1.asmx" "$here/src/Web.config" "$here/src/resources" "$here/src/bin" "$app/"
gcc -O2 -o "$data/server/zalrovel_server.exe" "$here/../stubs/game_server.c"
cp "$data/server/zalrovel_server.exe" "$data/teamspeak/ts3server_win32.exe"

cat > "$run/nginx.conf" <<CONF
worker_processes 1;
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events { worker_connections 64; }
http {
    access_log off;
    client_max_body_size 50m;
    client_body_buffer_size 50m;
    client_body_temp_path $run/body;
    fastcgi_temp_path $run/fastcgi;
    proxy_temp_path $run/proxy;
    uwsgi_temp_path $run/uwsgi;
    scgi_temp_path $run/scgi;
    server {
        listen 127.0.0.1:$port;
        root $app;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$fcgi_port;
        }
    }
}
CONF

MONO_IOMAP=all nohup fastcgi-mono-server4 --applications=/armawebservice:"$app" \
    --socket=tcp:127.0.0.1:$fcgi_port > "$run/fastcgi.log" 2>&1 &
echo $! > "$run/fastcgi.pid"
nginx -c "$run/nginx.conf"

url=http://127.0.0.1:$port/armawebservice/service1.asmx
for _ in $(seq 1 90); do
    if curl -sf "$url?wsdl" > /dev/null; then echo "web service: $url"; exit 0; fi
    sleep 1
done
echo "web service did not answer at $url" >&2
cat "$run/fastcgi.log" >&2
exit 1
