#!/bin/bash
# Builds the page and the tests, serves the page from a fresh site folder with its own new
# database (start.sh, on TEST_PORT, default 8180) and runs the tests under Mono.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/Tests.vbproj -nologo -v q
export ECLAIM_SITE=$(mktemp -d) ECLAIM_URL=http://127.0.0.1:${TEST_PORT:-8180}/Insurance/EclaimSettings.aspx
PORT=${TEST_PORT:-8180} SITE=$ECLAIM_SITE bash start.sh > "$ECLAIM_SITE/server.log" 2>&1 &
trap "kill $!" EXIT
for i in $(seq 60); do curl -sf -o /dev/null "$ECLAIM_URL" && break; sleep 1; done
mono ${NUGET_PACKAGES:-~/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe tests/bin/Tests.dll
