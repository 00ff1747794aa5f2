#!/usr/bin/env bash
# Builds, serves a copy of the site with a database of its own (made from the shipped schema), runs the
# tests against it over HTTP and in headless Chromium, and stops the site again.
set -euo pipefail
cd "$(dirname "$0")/.."
export PORT=${TEST_PORT:-8090}
export SITE_DIR=$(mktemp -d) SITE_URL=http://127.0.0.1:$PORT
dotnet build src/App.vbproj -nologo -v q
cp -r src/Web.config src/bin src/Radiology src/Scripts "$SITE_DIR"/
mkdir "$SITE_DIR/App_Data"
SITE=$SITE_DIR ./start.sh > "$SITE_DIR/site.log" 2>&1 &
site=$!
trap 'kill $site; wait $site || true; rm -rf "$SITE_DIR"' EXIT
# The first request compiles the page; wait for it, two minutes at the most.
curl -s -o /dev/null --retry 60 --retry-delay 2 --retry-connrefused "$SITE_URL/SignIn.axd?HoCode=-&ReturnUrl=/Radiology/RadiologyParameterSetting.aspx" -L
dotnet test tests/App.Tests.vbproj -nologo
