#!/usr/bin/env bash
# Publishes a file on the local update server (see the "update server" section of scripts/services.sh):
#   scripts/publish-update.sh FILE VERSION [LOCATION]
# copies FILE into the served files/ folder and adds or replaces its row in the served UpdateList.xml.
# VERSION is compared, as text, with the FileVersion of the installed exe/dll (give the file's own file version);
# other files count as newer when the installed one was written before the time of publishing.
# LOCATION is the folder under the program's folder (empty: the program's folder itself).
set -e
file=${1:?usage: scripts/publish-update.sh FILE VERSION [LOCATION]}; version=${2:?usage: scripts/publish-update.sh FILE VERSION [LOCATION]}
RUNDIR=${RUNDIR:-/tmp/academy-run}
UPDATE_DIR=${UPDATE_DIR:-$RUNDIR/update}
[ -f "$UPDATE_DIR/UpdateList.xml" ] || { echo "no update server folder $UPDATE_DIR: run scripts/services.sh first" >&2; exit 1; }
cp "$file" "$UPDATE_DIR/files/"
python3 - "$UPDATE_DIR/UpdateList.xml" "$file" "$version" "${3:-}" <<'PY'
import sys, os, math, time, xml.etree.ElementTree as ET
path, file, version, location = sys.argv[1:5]
tree = ET.parse(path, ET.XMLParser(target=ET.TreeBuilder(insert_comments=True)))
root = tree.getroot()
name = os.path.basename(file)
for row in root.findall('UpdateList'):
    if row.findtext('ObjectName') == name:
        root.remove(row)
ext = os.path.splitext(name)[1].lstrip('.').lower()
values = [('ObjectName', name), ('ObjectType', ext), ('ObjectSize', str(math.ceil(os.path.getsize(file) / 1024))),
          ('Location', location), ('Version', version), ('MakeDate', time.strftime('%Y-%m-%d %H:%M:%S')), ('EnableTF', 'true')]
row = ET.SubElement(root, 'UpdateList')
for tag, text in values:
    ET.SubElement(row, tag).text = text
ET.indent(tree, '  ')
tree.write(path, encoding='utf-8', xml_declaration=True)
print('published', name, version, 'from', path)
PY
