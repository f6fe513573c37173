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
bash services.sh
export MSBUILDDISABLENODEREUSE=1
dotnet build tests/Evrevo.Tests/Evrevo.Tests.vbproj -m:1 -v:q -nologo
if [ -z "$DISPLAY" ]; then
  n=90
  while [ -e /tmp/.X$n-lock ] || [ -e /tmp/.X11-unix/X$n ]; do n=$((n + 1)); done
  Xvfb :$n -screen 0 1366x768x24 -nolisten tcp >/dev/null 2>&1 &
  trap "kill $! 2>/dev/null" EXIT
  for i in $(seq 1 50); do [ -e /tmp/.X11-unix/X$n ] && break; sleep 0.2; done
  export DISPLAY=:$n
fi
dotnet test tests/Evrevo.Tests/Evrevo.Tests.vbproj --no-build "$@"
