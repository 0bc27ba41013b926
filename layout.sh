#!/bin/sh
# Lays the shipped files of src/tkh19/ out into a working folder (default: work/) under the names
# the program uses. Mono reads \ as part of a file name, so each C:\tkh19\ path is one file in
# that folder; the .mdb files are built from their .sql as SQLite files.
set -e
here=$(cd "$(dirname "$0")" && pwd)
dest=${1:-$here/work}
mkdir -p "$dest"
cd "$here/src/tkh19"
for f in */*; do
  dir=${f%%/*}
  name=${f#*/}
  case "$name" in
    *.sql) rm -f "$dest/C:\\tkh19\\$dir\\${name%.sql}.mdb"
           sqlite3 "$dest/C:\\tkh19\\$dir\\${name%.sql}.mdb" < "$f" ;;
    *) cp "$f" "$dest/C:\\tkh19\\$dir\\$name" ;;
  esac
done
# khaithac reads the same summary layout from the report's own folder.
cp jalmetec/bcchuan.rdlc "$dest/C:\\tkh19\\bCT\\bcchuan.rdlc"
