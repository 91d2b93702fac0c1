#!/bin/bash
# Starts the ServicioPRINOVIO stand-in in the background and waits until its port answers.
cd "$(dirname "$0")"
raiz=$(cd ../.. && pwd)
mkdir -p "$raiz/.run"
puerto=${PRINOVIO_PORT:-8733}
exe=bin/Debug/net48/ServicioPRINOVIO.exe
[ -f "$exe" ] || dotnet build -v q ServicioPRINOVIO.vbproj >/dev/null || exit 1
mono "$exe" > "$raiz/.run/prinovio.log" 2>&1 &
echo $! > "$raiz/.run/prinovio.pid"
for i in $(seq 1 60); do
  (exec 3<>/dev/tcp/127.0.0.1/$puerto) 2>/dev/null && exit 0
  kill -0 "$(cat "$raiz/.run/prinovio.pid")" 2>/dev/null || break
  sleep 0.5
done
echo "ServicioPRINOVIO no arrancó; ver $raiz/.run/prinovio.log" >&2
exit 1
