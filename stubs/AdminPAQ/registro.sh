#!/bin/bash
# Stand-in for the host ERP's installation: its registry values (HKLM\SOFTWARE\AdminPAQ: installation and data folders) in Mono's emulated registry.
set -e
raiz="${MONO_REGISTRY_PATH:-/etc/mono/registry}"
clave="$raiz/LocalMachine/software/adminpaq"
mkdir -p "$clave"
cat > "$clave/values.xml" <<'FIN'
<values>
<value name="DirectorioBase"
type="string">C:\Compacw\AdminPAQ</value>
<value name="DirectorioDatos"
type="string">C:\Compacw\Empresas</value>
</values>
FIN
