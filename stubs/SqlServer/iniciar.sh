#!/usr/bin/env bash
# Stand-in for SQL Server: starts the TDS stand-in (built before with dotnet build) in the background from the repo root.
raiz="$(cd "$(dirname "$0")/../.." && pwd)"
cd "$raiz" || exit 1
exe="stubs/SqlServer/bin/Debug/net48/SqlServerStandIn.exe"
puerto="${SQLSTANDIN_PORT:-$(sed -n 's/.*key="Puerto" *value="\([0-9]*\)".*/\1/p' "$exe.config" 2>/dev/null)}"
puerto="${puerto:-1433}"
responde() { (exec 3<>"/dev/tcp/127.0.0.1/$puerto") 2>/dev/null; }
mkdir -p .run
if responde; then
  if [ -f .run/sqlserver.pid ] && kill -0 "$(cat .run/sqlserver.pid)" 2>/dev/null; then
    echo "SQL Server (stand-in) ya está en marcha en 127.0.0.1:$puerto (PID $(cat .run/sqlserver.pid))"; exit 0
  fi
  echo "El puerto $puerto ya está ocupado por otro proceso" >&2; exit 1
fi
[ -f "$exe" ] || { echo "Falta $exe (compilar antes con dotnet build)" >&2; exit 1; }
nohup mono "$exe" >> .run/sqlserver.log 2>&1 < /dev/null &
echo $! > .run/sqlserver.pid
for _ in $(seq 1 40); do
  if responde; then echo "SQL Server (stand-in) listo en 127.0.0.1:$puerto (PID $(cat .run/sqlserver.pid))"; exit 0; fi
  kill -0 "$(cat .run/sqlserver.pid)" 2>/dev/null || { echo "El stand-in de SQL Server terminó; ver .run/sqlserver.log" >&2; exit 1; }
  sleep 0.5
done
echo "El stand-in de SQL Server no respondió en 127.0.0.1:$puerto" >&2; exit 1
