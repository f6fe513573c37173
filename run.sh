#!/bin/bash
# Starts Evrevo: the database (db/setup.sh), the working folder with the files the code reads
# under c:\evrevo and c:\Evrevo, then the program under Mono (on Xvfb where no display is set).
# Usage: ./run.sh [working folder, default ./work]
set -e
cd "$(dirname "$0")"
ROOT=$(pwd)
export DEBIAN_FRONTEND=noninteractive
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
  apt-get update -qq
  apt-get install -y -qq mono-complete libgdiplus xvfb xauth >/dev/null
fi
bash db/setup.sh
bash services.sh
dotnet build src/Evrevo.vbproj -o "$ROOT/out" >/dev/null
WORK=${1:-$ROOT/work}
bash db/workdir.sh "$WORK"
cd "$WORK"
if [ -z "$DISPLAY" ]; then
  exec xvfb-run -a -s "-screen 0 1366x768x24" mono "$ROOT/out/Evrevo.exe"
fi
exec mono "$ROOT/out/Evrevo.exe"
