#!/usr/bin/env bash
# The one test command: builds what the tests need and runs every test in tests/PMBus.Tests
# (net48 xunit host under Mono, inside a virtual X display), then prints "N passed, N failed".
#
# COM port: each test fixture that needs a port makes its own COM1 in its own temp working
# folder by starting socat itself (and kills it when done), so tests are self-contained and
# need no port from here. This script only makes Mono able to open such a pty: it builds
# stubs/ptyfix.so and preloads it for the test host.
set -uo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
cd "$root"

if [ ! -f stubs/ptyfix.so ] || [ stubs/ptyfix.c -nt stubs/ptyfix.so ]; then
    gcc -shared -fPIC -O2 -o stubs/ptyfix.so stubs/ptyfix.c -ldl || exit 1
fi
export LD_PRELOAD="$root/stubs/ptyfix.so"
export MONO_IOMAP=all
export LANG=C.UTF-8

# A virtual X display of the run's own: Xvfb takes the first free display number and writes it
# to fd 3 once it accepts connections (no xauth: a server started without -auth lets local
# clients in). If it can't start or ends early, its own messages are printed.
log=$(mktemp); xlog=$(mktemp); dfile=$(mktemp)
Xvfb -displayfd 3 -screen 0 1600x1200x24 -nolisten tcp 3>"$dfile" >"$xlog" 2>&1 &
xpid=$!
trap 'kill "$xpid" 2>/dev/null; rm -f "$log" "$xlog" "$dfile"' EXIT
for _ in $(seq 300); do
    [ -s "$dfile" ] && break
    kill -0 "$xpid" 2>/dev/null || break
    sleep 0.1
done
if [ ! -s "$dfile" ]; then
    echo "Xvfb did not start:"; cat "$xlog"
    echo "0 passed, 0 failed"; exit 1
fi
export DISPLAY=":$(head -n 1 "$dfile")"
unset XAUTHORITY
dotnet test tests/PMBus.Tests 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
kill -0 "$xpid" 2>/dev/null || { echo "Xvfb ended during the tests:"; cat "$xlog"; }

# dotnet test ends each test run with e.g. "Failed!  - Failed:     1, Passed:     5, ...".
summary=$(awk '/(Passed|Failed)! +- +Failed:/ {
        gsub(/,/, ""); for (i = 1; i <= NF; i++) {
            if ($i == "Failed:") f += $(i + 1); if ($i == "Passed:") p += $(i + 1) }
        n++ }
    /Test Run Aborted/ { f++ }
    END { if (n) printf "%d passed, %d failed\n", p, f }' "$log")
if [ -z "$summary" ]; then
    echo "no test summary from dotnet test (build failed?)"
    summary="0 passed, 0 failed"
    [ "$rc" -eq 0 ] && rc=1
fi
echo "$summary"
case "$summary" in *" 0 failed") ;; *) [ "$rc" -eq 0 ] && rc=1 ;; esac
exit "$rc"
