#!/bin/bash
# Builds the site and serves it on 127.0.0.1 in the foreground with everything it needs; Ctrl-C stops all.
set -e
source "$(dirname "$0")/scripts/services.sh"
dotnet build "$ROOT/src/App.vbproj" -nologo -v:q
trap stop_all EXIT
trap 'exit 0' INT TERM
start_all
echo "Serving $SITE_URL/admin/privilegedaccounts/default.aspx (Ctrl-C stops)"
while true; do sleep 1; done
