#!/bin/sh
# Builds everything, brings up what the tests need (PostgreSQL with the schema in the database
# valrinix_test, Xvfb :98 where there is no display) and runs the tests under Mono.
set -e
cd "$(dirname "$0")/.."
db/setup.sh valrinix_test
dotnet build ValriNix.slnx -v q -nologo
if [ -z "$DISPLAY" ]; then
    Xvfb :98 -screen 0 1280x1024x24 &
    trap "kill $!" EXIT
    export DISPLAY=:98
    sleep 1
fi
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Debug/net48/ValriNix.Tests.dll "$@"
