#!/bin/bash
# Receives the mail Evrevo sends (frm_abertura Enviar_Email: SmtpClient, mail.pedidos.example:587,
# STARTTLS, login pedido@pedidos.example) and keeps every message on this machine, one file per
# message, headers and body as received, in /var/tmp/evrevo/mail/. Nothing is relayed.
#
# The server is Debian's Exim (exim4-daemon-heavy) run with its own configuration,
# stubs/mail/exim4.conf, installed as /etc/exim4/evrevo.conf. Run as root; idempotent: installs
# what is missing, makes the certificate once and has Mono trust it, maps mail.pedidos.example to
# 127.0.0.1, and starts the daemon unless something already listens on port 587.
set -euo pipefail

HERE=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
BASE=/var/tmp/evrevo
MAILDIR=$BASE/mail
SPOOL=$BASE/exim
TLSDIR=$BASE/tls
HOST=mail.pedidos.example
CONF=/etc/exim4/evrevo.conf
TRUSTED=/etc/exim4/trusted_configs
CA_COPY=/usr/local/share/ca-certificates/evrevo-mail.crt

log() { echo "mail.sh: $*"; }

if [ "$(id -u)" != 0 ]; then
    echo "mail.sh: run as root" >&2
    exit 1
fi

# --- packages ---------------------------------------------------------------------------------
need=()
for p in exim4-daemon-heavy openssl ca-certificates; do
    dpkg-query -W -f='${Status}' "$p" 2>/dev/null | grep -q 'install ok installed' || need+=("$p")
done
if command -v mono >/dev/null 2>&1; then
    dpkg-query -W -f='${Status}' ca-certificates-mono 2>/dev/null | grep -q 'install ok installed' \
        || need+=(ca-certificates-mono)
fi
if [ ${#need[@]} -gt 0 ]; then
    log "installing ${need[*]}"
    export DEBIAN_FRONTEND=noninteractive
    ok=0
    for try in 1 2 3 4 5 6 7 8 9 10; do
        # another apt-get may hold the dpkg lock: wait for it, and retry
        if apt-get install -y -q -o DPkg::Lock::Timeout=300 "${need[@]}"; then ok=1; break; fi
        if [ "$try" = 1 ]; then apt-get update -q -o DPkg::Lock::Timeout=300 || true; fi
        sleep 10
    done
    [ $ok = 1 ] || { echo "mail.sh: apt-get install ${need[*]} failed" >&2; exit 1; }
fi
EXIM=$(command -v exim4 || echo /usr/sbin/exim4)
EXIM_USER=Debian-exim

# --- folders ----------------------------------------------------------------------------------
mkdir -p "$BASE" "$MAILDIR" "$SPOOL" "$TLSDIR"
chmod 0755 "$BASE"
chown "$EXIM_USER:$EXIM_USER" "$MAILDIR" "$SPOOL"
chmod 0755 "$MAILDIR"
chmod 0750 "$SPOOL"

# --- certificate (made once) ------------------------------------------------------------------
if [ ! -s "$TLSDIR/mail.crt" ] || [ ! -s "$TLSDIR/mail.key" ]; then
    log "making a self-signed certificate for $HOST"
    openssl req -x509 -newkey rsa:2048 -sha256 -nodes -days 3650 \
        -keyout "$TLSDIR/mail.key" -out "$TLSDIR/mail.crt" \
        -subj "/CN=$HOST" -addext "subjectAltName=DNS:$HOST" 2>/dev/null
fi
chown root:"$EXIM_USER" "$TLSDIR" "$TLSDIR/mail.key" "$TLSDIR/mail.crt"
chmod 0750 "$TLSDIR"
chmod 0640 "$TLSDIR/mail.key"
chmod 0644 "$TLSDIR/mail.crt"

# --- trust it (system store and Mono's) -------------------------------------------------------
if ! cmp -s "$TLSDIR/mail.crt" "$CA_COPY"; then
    log "trusting the certificate"
    mkdir -p "$(dirname "$CA_COPY")"
    cp "$TLSDIR/mail.crt" "$CA_COPY"
    chmod 0644 "$CA_COPY"
    update-ca-certificates >/dev/null 2>&1 || update-ca-certificates
fi
# Debian's ca-certificates-mono hook runs cert-sync; where Mono's store still lacks it, run it here
if command -v cert-sync >/dev/null 2>&1 \
   && ! grep -rqsF "$(sed -n 2p "$TLSDIR/mail.crt")" /usr/share/.mono/new-certs/Trust/; then
    cert-sync --quiet /etc/ssl/certs/ca-certificates.crt || true
fi

# --- host name --------------------------------------------------------------------------------
if ! grep -Eq "^[[:space:]]*127\.0\.0\.1[[:space:]]+([^#]*[[:space:]])?$HOST([[:space:]]|$)" /etc/hosts; then
    echo "127.0.0.1 $HOST" >> /etc/hosts
fi

# --- configuration ----------------------------------------------------------------------------
changed=0
if ! cmp -s "$HERE/mail/exim4.conf" "$CONF"; then
    install -o root -g root -m 0644 "$HERE/mail/exim4.conf" "$CONF"
    changed=1
fi
# Exim keeps root (needed for port 587) with -C only for a file named in trusted_configs
if [ ! -f "$TRUSTED" ] || ! grep -qxF "$CONF" "$TRUSTED"; then
    echo "$CONF" >> "$TRUSTED"
fi
chown root:root "$TRUSTED"
chmod 0644 "$TRUSTED"
"$EXIM" -C "$CONF" -bV >/dev/null || { echo "mail.sh: $CONF does not load" >&2; exit 1; }

# --- start ------------------------------------------------------------------------------------
listening() { (exec 3<>/dev/tcp/127.0.0.1/587) 2>/dev/null; }
answers() {
    local line
    exec 3<>/dev/tcp/127.0.0.1/587 || return 1
    IFS= read -r -t 5 line <&3 || { exec 3<&-; return 1; }
    printf 'QUIT\r\n' >&3 || true
    exec 3<&- 3>&-
    case "$line" in 220*) return 0 ;; *) return 1 ;; esac
}

if listening; then
    if [ $changed = 1 ] && [ -s "$SPOOL/exim.pid" ] && kill -0 "$(cat "$SPOOL/exim.pid")" 2>/dev/null; then
        log "configuration changed: reloading the running Exim"
        kill -HUP "$(cat "$SPOOL/exim.pid")"
        sleep 1
    else
        log "port 587 already listens; not starting another server"
    fi
else
    log "starting Exim on 127.0.0.1:587"
    # -bd detaches (forks, new session); -q1m retries anything deferred, always into the folder
    setsid "$EXIM" -C "$CONF" -bd -q1m </dev/null >/dev/null 2>&1
fi

for i in $(seq 1 60); do
    if answers 2>/dev/null; then
        log "mail.pedidos.example:587 answers; messages land in $MAILDIR"
        exit 0
    fi
    sleep 0.5
done
echo "mail.sh: nothing answers on port 587 (see $SPOOL/paniclog, $SPOOL/mainlog)" >&2
exit 1
