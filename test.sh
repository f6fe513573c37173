#!/bin/bash
# Builds and runs the tests (xunit, net48 under Mono, on Xvfb). The tests reset the database
# through db/setup.sh themselves.
set -e
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
  apt-get update -qq
  apt-get install -y -qq mono-complete libgdiplus xvfb xauth >/dev/null
fi
bash db/setup.sh
exec xvfb-run -a -s "-screen 0 1366x768x24" dotnet test tests/Evrevo.Tests/Evrevo.Tests.vbproj "$@"
