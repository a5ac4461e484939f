#!/bin/bash
# Start command: joins the program to the BUC stand-in (stubs/BucStub.vb) over a socat pty pair,
# with the modem-line stand-in (stubs/modemlines.c) preloaded into mono.
# Usage: bash stubs/start.sh [stand-in options] [-- command run in place of the program]
# The pty that the program opens is printed and exported as BUC_PORT.
set -e
cd "$(dirname "$0")/.."
opts=()
while [ $# -gt 0 ] && [ "$1" != -- ]; do opts+=("$1"); shift; done
[ $# -gt 0 ] && shift
cmd=("$@")
[ ${#cmd[@]} -gt 0 ] || cmd=(mono src/bin/Debug/net48/T8371EP003.exe)
dotnet build src -nologo -v q
dotnet build stubs/BucStub.vbproj -nologo -v q -o stubs/bin
gcc -shared -fPIC -o stubs/bin/modemlines.so stubs/modemlines.c -ldl
# The program logs to Status.csv in the desktop folder, which a Windows machine always has.
mkdir -p "${XDG_DESKTOP_DIR:-$HOME/Desktop}"
dir=$(mktemp -d)
socat pty,raw,echo=0,link="$dir/A" pty,raw,echo=0,link="$dir/B" &
pids=$!
trap 'kill $pids 2>/dev/null; rm -rf "$dir"' EXIT
while [ ! -e "$dir/B" ]; do sleep 0.1; done
export LD_PRELOAD="$PWD/stubs/bin/modemlines.so" MONO_IOMAP=all BUC_PORT="$dir/A"
mono stubs/bin/BucStub.exe --port "$dir/B" "${opts[@]}" &
pids="$pids $!"
echo "BUC stand-in on $BUC_PORT: type it into Form1"
"${cmd[@]}"
