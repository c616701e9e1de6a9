#!/bin/bash
# Inicia el sitio con start.sh (que instala jQuery y construye) en un puerto propio (TEST_PORT, por defecto 8090), corre las pruebas y lo detiene.
cd "$(dirname "$0")"
PORT=${TEST_PORT:-8090}
mkdir -p run
PORT=$PORT ./start.sh > run/test-start.log 2>&1 &
SERVER=$!
trap 'kill $SERVER 2>/dev/null; wait $SERVER' EXIT
for i in $(seq 60); do
    curl -sf -o /dev/null http://127.0.0.1:$PORT/privado/empresa.aspx && break
    kill -0 $SERVER 2>/dev/null || { cat run/test-start.log; exit 1; }
    sleep 1
done
EMPRESA_URL=http://127.0.0.1:$PORT/ dotnet test tests/Tests.vbproj
