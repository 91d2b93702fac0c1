#!/bin/bash
# Builds every part and the tests, starts the stand-ins of stubs/ and runs the tests under Mono and Xvfb.
cd "$(dirname "$0")"
export LANG=es_MX.UTF-8 MONO_IOMAP=all
mkdir -p .run
dotnet build COMERCIAL.slnx -nologo -v q -clp:ErrorsOnly || exit 1
bash stubs/AdminPAQ/registro.sh || exit 1
for s in stubs/*/iniciar.sh; do bash "$s" > /dev/null || exit 1; done
mono stubs/AppKeyX/Ejemplo/bin/Debug/net48/Ejemplo.exe
ejemplo=$?
xvfb-run -a -s "-screen 0 1280x1024x24" mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe \
  tests/COMERCIAL.Tests/bin/Debug/net48/COMERCIAL.Tests.dll -parallel none -noshadow 2>&1 | grep -v "Gtk-WARNING\|fallback 'C' locale\|X locale modifiers" | tee .run/pruebas.log
for p in .run/*.pid; do kill "$(cat "$p")" 2>/dev/null; rm -f "$p"; done
awk -v e=$ejemplo '/Total: [0-9]+/ { gsub(",", ""); for (i = 1; i <= NF; i++) { if ($i == "Total:") t = $(i+1); if ($i == "Errors:") x = $(i+1); if ($i == "Failed:") f = $(i+1); if ($i == "Skipped:") s = $(i+1) } }
     END { if (e != 0) f++; printf "%d passed, %d failed", t - f - x - s + (e != 0), f + x; if (s) printf ", %d skipped", s; print ""; exit (t == 0 || f + x > 0) }' .run/pruebas.log
