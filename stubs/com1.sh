#!/usr/bin/env bash
# Stand-in for the serial port COM1 that the PMBus adapter is plugged into.
# Usage: stubs/com1.sh <folder>
# Makes <folder>/COM1 (opened by the program as port "COM1" when <folder> is its working folder)
# and <folder>/COM1.peer, the two ends of a raw pseudo-terminal pair made by socat, left
# running in the background (its pid goes to <folder>/COM1.pid). Builds stubs/ptyfix.so if
# missing: Mono can open the pty only with LD_PRELOAD=<abs path>/stubs/ptyfix.so set for the
# program.
set -euo pipefail
dir=$(cd "${1:?usage: com1.sh <folder>}" && pwd)
here=$(cd "$(dirname "$0")" && pwd)
if [ ! -f "$here/ptyfix.so" ]; then
    gcc -shared -fPIC -O2 -o "$here/ptyfix.so" "$here/ptyfix.c" -ldl
fi
rm -f "$dir/COM1" "$dir/COM1.peer"
socat pty,raw,echo=0,link="$dir/COM1" pty,raw,echo=0,link="$dir/COM1.peer" </dev/null >/dev/null 2>&1 &
echo $! > "$dir/COM1.pid"
for _ in $(seq 100); do
    [ -e "$dir/COM1" ] && exit 0
    sleep 0.05
done
echo "com1.sh: socat did not make $dir/COM1" >&2
exit 1
