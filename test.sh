#!/bin/bash
# Builds the site and its tests, starts everything the tests need on 127.0.0.1, runs the tests
# against the running site and stops it all again.
set -e
source "$(dirname "$0")/scripts/services.sh"
dotnet build "$ROOT/src/App.vbproj" -nologo -v:q
dotnet build "$ROOT/tests/Tests.vbproj" -nologo -v:q
trap stop_all EXIT
start_all
SITE_URL="$SITE_URL" dotnet test "$ROOT/tests/Tests.vbproj" --no-build -nologo
