#!/bin/bash
# Stand-in for the vendor's push servers (app.example, servidor.example), written for this project.
# Maps those names to 127.0.0.1, builds stubs/Push when needed and starts it on port 80 in the
# background (unless port 80 already has a listener). Idempotent; run as root.
# Usage: stubs/push.sh [log file, default /var/tmp/evrevo/push.log]
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
LOG=${1:-/var/tmp/evrevo/push.log}
BIN=/var/tmp/evrevo/push-bin
OUT=/var/tmp/evrevo/push.out
mkdir -p /var/tmp/evrevo "$(dirname "$LOG")"

for name in app.example servidor.example; do
  grep -Eq "^[[:space:]]*127\.0\.0\.1[[:space:]].*(^|[[:space:]])${name//./\\.}([[:space:]]|$)" /etc/hosts ||
    echo "127.0.0.1 $name" >> /etc/hosts
done

listening() { [ -n "$(ss -ltnH 'sport = :80')" ]; }

if listening; then
  echo "push stand-in: port 80 already has a listener, not starting another"
  exit 0
fi

if [ ! -f "$BIN/Push.exe" ] || [ -n "$(find "$HERE/Push" -maxdepth 1 \( -name '*.vb' -o -name '*.vbproj' \) -newer "$BIN/Push.exe")" ]; then
  dotnet build "$HERE/Push/Push.vbproj" -o "$BIN" >/dev/null
  touch "$BIN/Push.exe"
fi

setsid nohup mono "$BIN/Push.exe" "$LOG" >>"$OUT" 2>&1 < /dev/null &

for _ in $(seq 1 40); do
  if listening; then
    echo "push stand-in: listening on port 80, log $LOG"
    exit 0
  fi
  sleep 0.5
done
echo "push stand-in: did not start, see $OUT" >&2
exit 1
