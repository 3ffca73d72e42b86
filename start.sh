#!/bin/sh
# Starts ValriNix with all it needs: PostgreSQL with the schema, the fiscal processor stand-in on
# port 8765 (the address in src/App.config), then the program under Mono, on the desktop's
# display or, where there is none, on Xvfb :99.
set -e
cd "$(dirname "$0")"
db/setup.sh
dotnet build ValriNix.slnx -v q -nologo
mono stubs/FiskalniProcesor/bin/Debug/net48/FiskalniProcesor.exe 8765 &
pids=$!
if [ -z "$DISPLAY" ]; then
    Xvfb :99 -screen 0 1280x1024x24 &
    pids="$pids $!"
    export DISPLAY=:99
fi
trap 'kill $pids' EXIT
mono src/bin/Debug/net48/ValriNix.exe
