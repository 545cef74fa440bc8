#!/usr/bin/env bash
# Stand-in for the Talvivex licence server: starts MariaDB on 127.0.0.1 (no systemd) with its own data
# folder and loads schema.sql. Idempotent: when the server already answers, only the schema is (re)loaded.
# NO_NULL_COLLATION_IDS keeps SHOW COLLATION readable by MySql.Data 6.9 (else: "cast from DBNull").
set -euo pipefail
HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
DATA="${LICENCE_SERVER_DIR:-/tmp/memopad-licence-server}"
PORT="${LICENCE_SERVER_PORT:-3306}"
SOCK="$DATA/mariadb.sock"
ME="$(id -un)"

client() { mariadb --no-defaults --user="$ME" --socket="$SOCK" "$@"; }

if ! client -e 'SELECT 1' >/dev/null 2>&1; then
  mkdir -p "$DATA"
  if [ ! -d "$DATA/db/mysql" ]; then
    mariadb-install-db --no-defaults --datadir="$DATA/db" --user="$ME" \
      --auth-root-authentication-method=socket >"$DATA/install.log" 2>&1
  fi
  setsid mariadbd --no-defaults --datadir="$DATA/db" --socket="$SOCK" --pid-file="$DATA/mariadb.pid" \
    --bind-address=127.0.0.1 --port="$PORT" --skip-name-resolve --user="$ME" \
    --old-mode=UTF8_IS_UTF8MB3,NO_NULL_COLLATION_IDS \
    --log-error="$DATA/error.log" </dev/null >/dev/null 2>&1 &
  for _ in $(seq 60); do
    client -e 'SELECT 1' >/dev/null 2>&1 && break
    sleep 0.5
  done
  client -e 'SELECT 1' >/dev/null 2>&1 || { echo "licence server did not start; see $DATA/error.log" >&2; exit 1; }
fi

client <"$HERE/schema.sql"
echo "licence server stand-in ready on 127.0.0.1:$PORT"
