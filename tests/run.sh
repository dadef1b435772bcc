#!/usr/bin/env bash
# Builds the program, the SQL Server stand-in and the tests; starts the stand-in on a fresh data
# folder and runs the tests under Xvfb with a fresh settings store (HOME). Arguments go to the
# xunit console runner (for example: -class StartTests).
set -u
cd "$(dirname "$0")/.."
# One run at a time on a machine: the stand-in owns 127.0.0.1:1433 and the SQL Browser port
exec 9>/tmp/deli-tests.lock
flock 9
root=$PWD
dotnet build stubs/SqlServer/SqlServer.vbproj -v q -nologo || exit 1
dotnet build tests/deli.Tests.vbproj -v q -nologo || exit 1
work=$(mktemp -d)
mkdir -p "$work/home" "$work/sql"
export HOME=$work/home MONO_IOMAP=all LANG=ja_JP.UTF-8 POS_STANDIN_DIR=$work/pos
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll --data "$work/sql" > "$work/sql.log" 2>&1 &
sql=$!
for i in $(seq 1 50); do (echo > /dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 0.2; done
cd tests/bin/Debug/net48
xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe deli.Tests.dll -noshadow -parallel none -xml "$work/results.xml" "$@"
rc=$?
cd "$root"
kill $sql 2>/dev/null
python3 - "$work/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    a = ET.parse(sys.argv[1]).getroot().find('assembly')
    print(f"{a.get('passed')} passed, {a.get('failed')} failed, {a.get('skipped')} skipped")
except Exception as e:
    print(f"0 passed, 1 failed ({e})")
PY
exit $rc
