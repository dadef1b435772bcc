#!/usr/bin/env bash
# Builds the program, the SQL Server stand-in and the tests; starts the stand-in on a fresh data
# folder and runs the tests under Xvfb with a fresh settings store (HOME). Arguments go to the
# xunit console runner (for example: -class StartTests).
set -u
cd "$(dirname "$0")/.."
# The stand-in owns 127.0.0.1:1433 and the SQL Browser port: each run gets a loopback of its own
# where it can (root), else one run at a time
if [ -z "${DELI_NETNS:-}" ] && unshare -n true 2>/dev/null; then
    exec env DELI_NETNS=1 unshare -n bash "$0" "$@"
fi
if [ -n "${DELI_NETNS:-}" ]; then
    ip link set lo up
else
    exec 9>/tmp/deli-tests.lock
    flock 9
fi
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
# Mono keeps the runner alive after the last test (a thread of the X11 driver), so it is ended
# once it has written its results.
xvfb-run -a -s "-screen 0 1280x1024x24" timeout 2400 mono xunit.console.exe deli.Tests.dll -noshadow -noappdomain -parallel none -verbose -xml "$work/results.xml" "$@" &
runner=$!
while kill -0 $runner 2>/dev/null && [ ! -s "$work/results.xml" ]; do sleep 1; done
sleep 3
pkill -P $runner 2>/dev/null; pkill -f "xunit.console.exe deli.Tests.dll -noshadow -noappdomain -parallel none -verbose -xml $work" 2>/dev/null
wait $runner 2>/dev/null
cd "$root"
kill $sql 2>/dev/null
python3 - "$work/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    a = ET.parse(sys.argv[1]).getroot().find('assembly')
    print(f"{a.get('passed')} passed, {a.get('failed')} failed, {a.get('skipped')} skipped")
    sys.exit(1 if int(a.get('failed')) + int(a.get('errors') or 0) > 0 or int(a.get('total')) == 0 else 0)
except Exception as e:
    print(f"0 passed, 1 failed ({e})")
    sys.exit(1)
PY
