#!/bin/sh
# Starts the program under Mono and Xvfb with the stand-ins of stubs/: the update server
# (stubs/server, on 127.0.0.1 by python3 -m http.server, with the program's server settings
# pointed at it), the meter (a copy of stubs/meter.txt unless PRIM_METER_STATE names a state
# file) and the desktop's opener (stubs/desktop/xdg-open, logging to $XDG_OPEN_LOG).
set -e
here=$(cd "$(dirname "$0")" && pwd)
out="$here/../src/bin/Debug/net48"
port=${PRIM_SERVER_PORT:-8765}
dotnet build "$here/../src/PRIM.vbproj" -nologo -v q
python3 -m http.server "$port" --bind 127.0.0.1 --directory "$here/server" >/dev/null 2>&1 &
server=$!
trap 'kill $server' EXIT
sed -i "s#<value>http://[^<]*</value>#<value>http://127.0.0.1:$port/</value>#" "$out/PRIM.exe.config"
if [ -z "$PRIM_METER_STATE" ]; then
    PRIM_METER_STATE=$(mktemp /tmp/prim-meter.XXXXXX)
    cp "$here/meter.txt" "$PRIM_METER_STATE"
fi
echo "meter state file: $PRIM_METER_STATE; opener log: ${XDG_OPEN_LOG:=/tmp/xdg-open.log}"
export PRIM_METER_STATE XDG_OPEN_LOG MONO_IOMAP=all PATH="$here/desktop:$PATH"
# The program's temp folder (TMPDIR, where its $prim folder goes) is handed to Mono alone.
TMPDIR=/tmp xvfb-run -a -s "-screen 0 1600x900x24" env TMPDIR="${TMPDIR:-/tmp}" mono "$out/PRIM.exe"
