#!/usr/bin/env bash
# Writes a string value into Mono's registry (the programs' HKEY_LOCAL_MACHINE), as Mono itself stores it:
# one folder per key (names lower-cased) under $MONO_REGISTRY_PATH or /etc/mono/registry/LocalMachine,
# with the key's values in values.xml.
#   scripts/setreg.sh NAME VALUE [KEY]      KEY defaults to SOFTWARE\cytalia\에듀그램
set -e
name=${1:?usage: setreg.sh NAME VALUE [KEY]}
value=${2?usage: setreg.sh NAME VALUE [KEY]}
key=${3:-'SOFTWARE\cytalia\에듀그램'}
store=${MONO_REGISTRY_PATH:-/etc/mono/registry}/LocalMachine
python3 - "$store" "$key" "$name" "$value" <<'PY'
import os, sys, xml.etree.ElementTree as ET
store, key, name, value = sys.argv[1:]
d = os.path.join(store, *[p.lower() for p in key.replace('/', '\\').split('\\') if p])
os.makedirs(d, exist_ok=True)
f = os.path.join(d, 'values.xml')
root = ET.parse(f).getroot() if os.path.exists(f) else ET.Element('values')
v = next((e for e in root.findall('value') if e.get('name') == name), None)
if v is None:
    v = ET.SubElement(root, 'value', name=name)
v.set('type', 'string')
v.text = value
ET.ElementTree(root).write(f, encoding='utf-8')
PY
