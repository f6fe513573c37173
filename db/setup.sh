#!/usr/bin/env bash
# Sets up the MariaDB that stands for the three servers Evrevo names, and (re)loads the data.
#
#   bash db/setup.sh               full setup: install MariaDB if missing, start it, map the host
#                                  names in /etc/hosts, create the accounts, load schema + seed
#   bash db/setup.sh --reset-only  only drop/recreate the databases and load schema + seed
#                                  (still starts the server if it is down, and falls back to the
#                                  full setup when MariaDB is not installed or the accounts are
#                                  missing)
#
# Run as root. Idempotent: running it again resets the data to the seed. No systemd needed.
#
# Afterwards:
#   QueroMais      root / root                         on localhost:3306
#   evrevo_evrevo  usuario_app / <SENHA_BANCO_REMOTO>  on www.servidor.example:3306
#   banco_app      usuario_app / SENHA_AQUI            on db.empresa.example:3306
# (usuario_app accepts either password; banco_app's tables are views of evrevo_evrevo's.)
set -euo pipefail

DIR="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
HOST_NAMES=(www.servidor.example db.empresa.example)
export PATH="$PATH:/usr/sbin:/sbin"

log() { echo "[db/setup] $*"; }
die() { echo "[db/setup] ERROR: $*" >&2; exit 1; }

usage() {
    sed -n '2,17p' "${BASH_SOURCE[0]}" | sed 's/^# \{0,1\}//'
}

MODE=full
case "${1:-}" in
    "") ;;
    --reset-only) MODE=reset ;;
    -h|--help) usage; exit 0 ;;
    *) usage >&2; die "unknown argument: $1" ;;
esac

[ "$(id -u)" -eq 0 ] || die "run as root"

server_installed() {
    command -v mariadbd >/dev/null 2>&1 || command -v mysqld >/dev/null 2>&1
}

# Wait while another apt-get/dpkg is running (e.g. an install started in the background).
wait_for_apt() {
    local waited=0
    while pgrep -x apt-get >/dev/null 2>&1 || pgrep -x apt >/dev/null 2>&1 \
          || pgrep -x dpkg >/dev/null 2>&1 || pgrep -x unattended-upgr >/dev/null 2>&1; do
        if [ "$waited" -eq 0 ]; then log "waiting for another apt/dpkg to finish..."; fi
        sleep 3
        waited=$((waited + 3))
        [ "$waited" -lt 1800 ] || die "apt/dpkg still busy after 30 minutes"
    done
}

install_mariadb() {
    if server_installed && command -v mariadb >/dev/null 2>&1; then
        return 0
    fi
    wait_for_apt
    # The other apt may just have installed it.
    if server_installed && command -v mariadb >/dev/null 2>&1; then
        return 0
    fi
    log "installing mariadb-server and mariadb-client..."
    export DEBIAN_FRONTEND=noninteractive
    apt-get update
    apt-get install -y mariadb-server mariadb-client
    server_installed || die "MariaDB server still missing after apt-get install"
}

ping_server() {
    mariadb-admin --silent ping >/dev/null 2>&1
}

start_mariadb() {
    if ping_server; then
        return 0
    fi
    log "starting MariaDB..."
    service mariadb start >/dev/null 2>&1 || service mysql start >/dev/null 2>&1 || true
    local i
    for i in $(seq 1 60); do
        if ping_server; then
            return 0
        fi
        sleep 1
    done
    die "MariaDB did not answer mariadb-admin ping within 60 s"
}

map_host_names() {
    local name
    for name in "${HOST_NAMES[@]}"; do
        if ! grep -Eq "^[[:space:]]*127\.0\.0\.1([[:space:]]+[^#[:space:]]+)*[[:space:]]+${name//./\\.}([[:space:]]|#|$)" /etc/hosts; then
            log "adding '127.0.0.1 $name' to /etc/hosts"
            echo "127.0.0.1 $name" >> /etc/hosts
        fi
    done
}

# As root through the unix socket.
sql_root() {
    mariadb --protocol=socket --default-character-set=utf8mb4 "$@"
}

create_accounts() {
    log "creating accounts (root/root over TCP, usuario_app with both passwords)"
    sql_root <<'SQL'
ALTER USER 'root'@'localhost' IDENTIFIED VIA unix_socket OR mysql_native_password USING PASSWORD('root');
CREATE OR REPLACE USER 'usuario_app'@'localhost'
  IDENTIFIED VIA mysql_native_password USING PASSWORD('SENHA_AQUI')
  OR mysql_native_password USING PASSWORD('<SENHA_BANCO_REMOTO>');
CREATE OR REPLACE USER 'usuario_app'@'%'
  IDENTIFIED VIA mysql_native_password USING PASSWORD('SENHA_AQUI')
  OR mysql_native_password USING PASSWORD('<SENHA_BANCO_REMOTO>');
GRANT ALL PRIVILEGES ON `QueroMais`.*     TO 'usuario_app'@'localhost', 'usuario_app'@'%';
GRANT ALL PRIVILEGES ON `evrevo_evrevo`.* TO 'usuario_app'@'localhost', 'usuario_app'@'%';
GRANT ALL PRIVILEGES ON `banco_app`.*     TO 'usuario_app'@'localhost', 'usuario_app'@'%';
FLUSH PRIVILEGES;
SQL
}

accounts_present() {
    local n
    n="$(sql_root -N -B -e "SELECT COUNT(*) FROM mysql.user WHERE user='usuario_app' AND host IN ('localhost','%')" 2>/dev/null || echo 0)"
    [ "$n" = "2" ]
}

load_data() {
    log "loading schema.sql and seed.sql"
    sql_root < "$DIR/schema.sql"
    sql_root < "$DIR/seed.sql"
}

if [ "$MODE" = reset ]; then
    if ! server_installed; then
        log "MariaDB is not installed: doing the full setup instead"
        MODE=full
    else
        start_mariadb
        if ! accounts_present; then
            log "accounts missing: doing the full setup instead"
            MODE=full
        fi
    fi
fi

if [ "$MODE" = full ]; then
    install_mariadb
    start_mariadb
    map_host_names
    create_accounts
fi

load_data
log "done"
