#!/bin/bash
# Stand-in for the point-of-sale back office's set-up: makes its database (SQLite, schema obnevel.sql) and registers it.
# Usage: stubs/obnevel-db.sh PATH [LABELS_FILE]
#   Makes the database at PATH only if no file is there yet, holding what a newly set-up back office
#   holds that the program relies on: Globals 'LabelExport' = LABELS_FILE (default: labels.txt beside
#   the database), price area 1 'Shop' and till 1. Then always writes the registry value
#   HKLM\Software\Cytaza\Obnevel Express\DataFileLocation = PATH into Mono's registry store
#   (/etc/mono/registry, or $MONO_REGISTRY_PATH when set).
set -euo pipefail

if [ $# -lt 1 ] || [ $# -gt 2 ] || [ -z "$1" ]; then
    echo "usage: $0 PATH [LABELS_FILE]" >&2
    exit 2
fi
command -v sqlite3 >/dev/null || { echo "$0: sqlite3 is needed (apt-get install sqlite3)" >&2; exit 1; }

here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
db=$(realpath -m -- "$1")
labels=$(realpath -m -- "${2:-$(dirname "$db")/labels.txt}")

if [ -e "$db" ]; then
    did="kept the existing database $db"
else
    mkdir -p "$(dirname "$db")"
    tmp="$db.new.$$"
    trap 'rm -f "$tmp"' EXIT
    {
        cat "$here/obnevel.sql"
        printf "INSERT INTO Globals (Item, Property) VALUES ('LabelExport', '%s');\n" "${labels//\'/\'\'}"
        echo "INSERT INTO Area (AreaID, Area) VALUES (1, 'Shop');"
        echo "INSERT INTO Till (TillId, TillTypeID, Number) VALUES (1, 1, 1);"
    } | sqlite3 -bail "$tmp"
    mv "$tmp" "$db"
    trap - EXIT
    did="made $db (labels file $labels)"
fi

# Mono keeps HKLM as folders named by the key path in lower case, each with a values.xml.
store=${MONO_REGISTRY_PATH:-/etc/mono/registry}
store=$(realpath -m -- "$store")
key="$store/LocalMachine/software/cytaza/obnevel express"
mkdir -p "$key"
xml=$(printf '%s' "$db" | sed -e 's/&/\&amp;/g' -e 's/</\&lt;/g' -e 's/>/\&gt;/g')
printf '<values>\n  <value name="DataFileLocation" type="string">%s</value>\n</values>\n' "$xml" > "$key/values.xml"

echo "obnevel-db.sh: $did; registry DataFileLocation = $db ($key/values.xml)"
