#!/usr/bin/env bash
# Builds the stand-in for the phone (phone.c) into stubs/lib, under every name the program's
# Declares and DllImports use, and seeds the phone's registry key that names the WiFi adapter.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$here/lib"
gcc -shared -fPIC -O2 -Wall -Wno-format-truncation -o "$here/lib/libcoredll.so" "$here/phone.c"
for name in CoreDll Coredll aygshell BthUtil cellcore; do
    ln -sf libcoredll.so "$here/lib/lib$name.so"
done
# HKLM\System\CurrentControlSet\Control\POWER\State in Mono's registry: the WiFi adapter that
# src/WiFiRadio.vb names, under the network adapters' power class GUID.
key=/etc/mono/registry/LocalMachine/system/currentcontrolset/control/power/state
mkdir -p "$key"
cat > "$key/values.xml" <<'XML'
<values>
<value name="{98C5250D-C29A-4985-AE5F-AFE5367E5006}\BCMSDDHD1"
type="int">0</value>
</values>
XML
