#!/bin/bash
# Construye el sitio, lo inicia con start.sh en un puerto propio (TEST_PORT, por defecto 8090), corre las pruebas y lo detiene.
cd "$(dirname "$0")"
PORT=${TEST_PORT:-8090}
npm ci --no-audit --no-fund || exit 1
dotnet build src/App.vbproj -nologo || exit 1
mkdir -p run
PORT=$PORT ./start.sh > run/test-start.log 2>&1 &
SERVER=$!
trap 'kill $SERVER; wait $SERVER' EXIT
for i in $(seq 60); do curl -sf -o /dev/null http://127.0.0.1:$PORT/privado/empresa.aspx && break; sleep 1; done
EMPRESA_URL=http://127.0.0.1:$PORT/ dotnet test tests/Tests.vbproj
