#!/usr/bin/env bash
# Starts a local MariaDB on 127.0.0.1:3306 (data under $BD_DIR) unless one answers already, and
# creates the gestioncacoa database anew from src/gestioncacoa.sql, with the user that the
# App.config files name.
set -euo pipefail
raiz=$(cd "$(dirname "$0")/.." && pwd)
BD_DIR=${BD_DIR:-/tmp/bdbelteria-mariadb}
if ! mariadb-admin --socket="$BD_DIR/s.sock" ping >/dev/null 2>&1; then
  if [ ! -d "$BD_DIR/mysql" ]; then
    mkdir -p "$BD_DIR"
    mariadb-install-db --user=root --datadir="$BD_DIR" --auth-root-authentication-method=normal --skip-test-db >/dev/null
  fi
  mariadbd --user=root --datadir="$BD_DIR" --socket="$BD_DIR/s.sock" --port=3306 --bind-address=127.0.0.1 \
    --skip-name-resolve --pid-file="$BD_DIR/mariadb.pid" --log-error="$BD_DIR/error.log" &
  for _ in $(seq 60); do
    mariadb-admin --socket="$BD_DIR/s.sock" ping >/dev/null 2>&1 && break
    sleep 1
  done
fi
mariadb --socket="$BD_DIR/s.sock" -uroot <<SQL
DROP DATABASE IF EXISTS gestioncacoa;
CREATE DATABASE gestioncacoa CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'belteria'@'127.0.0.1' IDENTIFIED VIA mysql_native_password USING PASSWORD('belteria');
GRANT ALL PRIVILEGES ON gestioncacoa.* TO 'belteria'@'127.0.0.1';
SQL
mariadb --socket="$BD_DIR/s.sock" -uroot gestioncacoa < "$raiz/src/gestioncacoa.sql"
