#!/usr/bin/env bash
# Builds the program, the SQL Server stand-in and the tests, then runs the tests under Xvfb. Each
# test class runs as a new install of the program: its own process, a fresh settings store
# (HOME) and the stand-in on a fresh data folder, so no class sees another's settings or data.
# Arguments go to the xunit console runner instead (one run; for example: -class deli.Tests.StartTests).
set -u
cd "$(dirname "$0")/.."
root=$PWD
# The stand-in owns 127.0.0.1:1433 and the SQL Browser port: each run gets a loopback of its own
# where it can (root), else one run at a time, and processes of its own: the program ends when it
# sees another copy running (another run's test runner holds one). The builds come first, outside
# it: they restore NuGet packages, which needs the network.
if [ -z "${DELI_NETNS:-}" ]; then
    dotnet build stubs/SqlServer/SqlServer.vbproj -v q -nologo || exit 1
    dotnet build tests/deli.Tests.vbproj -v q -nologo || exit 1
    if unshare -npf --mount-proc true 2>/dev/null; then
        exec env DELI_NETNS=1 unshare -npf --mount-proc bash "$0" "$@"
    fi
    exec 9>/tmp/deli-tests.lock
    flock 9
else
    ip link set lo up
fi
work=$(mktemp -d)
export MONO_IOMAP=all LANG=ja_JP.UTF-8

display=99
run_one() {   # $1: name of this run; the rest: runner arguments
    local name=$1 dir=$work/$1; shift
    mkdir -p "$dir/home" "$dir/sql"
    export HOME=$dir/home POS_STANDIN_DIR=$dir/pos
    dotnet "$root/stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll" --data "$dir/sql" > "$dir/sql.log" 2>&1 &
    local sql=$!
    for i in $(seq 1 50); do (echo > /dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 0.2; done
    cd "$root/tests/bin/Debug/net48"
    # Each run takes a display number of its own: the last run's Xvfb may still be ending on its
    # number and would take the new server's socket with it.
    display=$((display + 1))
    # Mono keeps the runner alive after the last test (a thread of the X11 driver), so it is
    # ended once it has written its results.
    xvfb-run -n $display -a -s "-screen 0 1280x1024x24" timeout 1200 mono xunit.console.exe deli.Tests.dll -noshadow -noappdomain -parallel none -verbose -xml "$dir/results.xml" "$@" &
    local runner=$!
    while kill -0 $runner 2>/dev/null && [ ! -s "$dir/results.xml" ]; do sleep 1; done
    sleep 3
    pkill -f "xunit.console.exe deli.Tests.dll -noshadow -noappdomain -parallel none -verbose -xml $dir/" 2>/dev/null
    wait $runner 2>/dev/null
    cd "$root"
    kill $sql 2>/dev/null; wait $sql 2>/dev/null
}

if [ $# -gt 0 ]; then
    run_one all "$@"
else
    for class in $(sed -n 's/^Public Class \([A-Za-z]*Tests\)\b.*/\1/p' tests/*.vb); do
        run_one "$class" -class "deli.Tests.$class"
        # Seen once in many runs: Mono could not open the new Xvfb display and the runner ended
        # with no results. Such a class is run once more, as a new install again.
        [ -s "$work/$class/results.xml" ] || { rm -rf "$work/$class"; run_one "$class" -class "deli.Tests.$class"; }
    done
fi
python3 - "$work" <<'PY'
import sys, glob, xml.etree.ElementTree as ET
passed = failed = skipped = 0
for f in sorted(glob.glob(sys.argv[1] + '/*/')):
    try:
        a = ET.parse(f + 'results.xml').getroot().find('assembly')
        passed += int(a.get('passed')); failed += int(a.get('failed')) + int(a.get('errors') or 0)
        skipped += int(a.get('skipped'))
    except Exception as e:
        print(f"no results from {f}: {e}"); failed += 1
print(f"{passed} passed, {failed} failed, {skipped} skipped")
sys.exit(1 if failed or not passed else 0)
PY
