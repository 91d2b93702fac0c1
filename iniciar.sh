#!/bin/bash
# Starts the program with the stand-ins it needs from stubs/ (database server, host ERP registry, mail, remote service).
cd "$(dirname "$0")"
export LANG=es_MX.UTF-8 MONO_IOMAP=all
[ -f 001_COMERCIAL/src/bin/Debug/net48/COMERCIAL.exe ] || dotnet build COMERCIAL.slnx -nologo -v q -clp:ErrorsOnly || exit 1
bash stubs/AdminPAQ/registro.sh || exit 1
for s in stubs/*/iniciar.sh; do bash "$s" > /dev/null || exit 1; done
mono 001_COMERCIAL/src/bin/Debug/net48/COMERCIAL.exe
