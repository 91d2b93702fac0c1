#!/bin/bash
# Starts the mail (SMTP) stand-in in the background from the repository root: waits until it listens; PID in .run/smtp.pid, log in .run/smtp.log.
set -e
cd "$(dirname "$0")/../.."
mkdir -p .run
if [ -f .run/smtp.pid ] && kill -0 "$(cat .run/smtp.pid)" 2>/dev/null; then
  echo "El servidor SMTP ya corre (PID $(cat .run/smtp.pid))"
  exit 0
fi
EXE=$(ls -t stubs/Smtp/bin/*/net48/SmtpStandIn.exe 2>/dev/null | head -1)
if [ -z "$EXE" ]; then
  dotnet build stubs/Smtp/SmtpStandIn.vbproj -nologo -v q >/dev/null
  EXE=stubs/Smtp/bin/Debug/net48/SmtpStandIn.exe
fi
nohup mono "$EXE" > .run/smtp.log 2>&1 &
echo $! > .run/smtp.pid
for i in $(seq 1 100); do
  if grep -q "Escuchando" .run/smtp.log; then
    cat .run/smtp.log
    exit 0
  fi
  if ! kill -0 "$(cat .run/smtp.pid)" 2>/dev/null; then
    cat .run/smtp.log
    exit 1
  fi
  sleep 0.1
done
echo "El servidor SMTP no respondió"
exit 1
