#!/bin/sh
# Builds and starts jalmetec in the working folder work/, laying it out when missing. stubs/ goes
# on PATH (notepad.exe) and thongtin.chukyso points at the signing stand-in stubs/kyso.
set -e
here=$(cd "$(dirname "$0")" && pwd)
work=$here/work
[ -e "$work/C:\\tkh19\\chung\\chung.mdb" ] || "$here/layout.sh" "$work"
dotnet build -nologo -v q "$here/src/jalmetec.vbproj"
sqlite3 "$work/C:\\tkh19\\chung\\chung.mdb" "update thongtin set chukyso='$here/stubs/kyso'"
PATH="$here/stubs:$PATH"
export PATH
cd "$work"
if [ -n "$DISPLAY" ]; then
  exec mono "$here/src/bin/Debug/net48/jalmetec.exe"
else
  exec xvfb-run -a mono "$here/src/bin/Debug/net48/jalmetec.exe"
fi
