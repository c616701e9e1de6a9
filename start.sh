#!/bin/bash
# Construye lo que falta y sirve el sitio src/: fastcgi-mono-server4 detras de nginx en 127.0.0.1:PORT (por defecto 8080).
# Al detenerlo (Ctrl+C o kill) detiene los dos.
set -e
cd "$(dirname "$0")"
PORT=${PORT:-8080}
FCGI_PORT=${FCGI_PORT:-$((PORT + 1))}
RUN=$PWD/run/$PORT
mkdir -p "$RUN/tmp"
[ -d node_modules ] || npm ci --no-audit --no-fund
dotnet build src/App.vbproj -nologo -v q
[ -f src/App_Data/empresa.db ] || sqlite3 src/App_Data/empresa.db < src/App_Data/empresa.sql
sed -e "s|FCGI_PORT|$FCGI_PORT|; s|PORT|$PORT|; s|SITE_ROOT|$PWD/src|" nginx.conf > "$RUN/nginx.conf"
fastcgi-mono-server4 /applications=/:"$PWD/src/" /socket=tcp:127.0.0.1:$FCGI_PORT > "$RUN/fastcgi.log" 2>&1 &
FCGI=$!
nginx -p "$RUN" -c "$RUN/nginx.conf" -e "$RUN/error.log" -g "daemon off;" &
NGINX=$!
trap 'kill $FCGI $NGINX 2>/dev/null; wait' EXIT
trap 'exit 0' INT TERM
echo "http://127.0.0.1:$PORT/privado/empresa.aspx"
wait
