#!/bin/bash
# Starts the program against a simulated unit (the device stand-in): builds if needed, prepares the
# working folder run/ (the program reads .\ files relative to it), makes the port COM1 there and runs
# the exe under Mono on the current DISPLAY.
# Usage: stubs/start.sh [unit] [dev]   unit: a folder name under stubs/units (default: single);
#        dev: also turns on developer mode (TestDeveloperMode,1).
set -e
root="$(cd "$(dirname "$0")/.." && pwd)"
unit="${1:-single}"
exe="$root/002_PMBusSoftware/src/bin/Debug/net48/PMBus_Software.exe"
dotnet build "$root/002_PMBusSoftware/src/PMBusSoftware.vbproj" -nologo -v q >/dev/null
run="$root/run"
mkdir -p "$run"
cp "$root/stubs/units/$unit/TestSimulationMode.txt" "$run/"
printf 'Item,Value\nTestSimulationMode,1\n' > "$run/TestManageMode.txt"
[ "$2" = "dev" ] && printf 'TestDeveloperMode,1\n' >> "$run/TestManageMode.txt"
cp "$(dirname "$exe")"/SIMU-*.xml "$run/"
for f in "$root"/stubs/units/*.jpg; do
  cp "$f" "$run/"
  cp "$f" "$run/.\\$(basename "$f")"      # libgdiplus opens Image.FromFile(".\x.jpg") literally
done
bash "$root/stubs/com1.sh" "$run"
trap 'kill "$(cat "$run/COM1.pid")" 2>/dev/null || true' EXIT   # the port ends however the program does
# Mono lists only /dev/ttyS* (and the box takes no typing) and the program upper-cases the name it
# opens: the preselected /dev/ttyS0 is opened as /DEV/TTYS0, which is pointed at the simulated port.
mkdir -p /DEV && ln -sfn "$run/COM1" /DEV/TTYS0
cd "$run"
export MONO_IOMAP=all LANG=C.UTF-8 LD_PRELOAD="$root/stubs/ptyfix.so"
mono "$exe"
