#!/usr/bin/env bash
# Builds and starts the site on a port of its own (TEST_PORT, 8091 by default), runs the tests
# against it, then stops the site.
set -e
cd "$(dirname "$0")"
export PORT="${TEST_PORT:-8091}"
log=$(mktemp)
./start.sh > "$log" 2>&1 &
site=$!
trap 'kill $site 2>/dev/null; wait $site; rm -f "$log"' EXIT
for i in $(seq 120); do
    [ "$(curl -s -o /dev/null -w '%{http_code}' "http://127.0.0.1:$PORT/SignIn.axd")" = 302 ] && break
    kill -0 $site 2>/dev/null && [ "$i" -lt 120 ] || { cat "$log"; exit 1; }
    sleep 1
done
SITE_URL="http://127.0.0.1:$PORT" dotnet test tests/SGAmendment.Tests.vbproj
