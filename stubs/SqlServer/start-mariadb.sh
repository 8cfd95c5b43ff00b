#!/bin/bash
# Part of the SQL Server stand-in: starts the MariaDB server that the stand-in hands every statement to.
# Usage: start-mariadb.sh [data-folder] [port]   (defaults /tmp/sqlserver-mariadb, 3307)
# Own data folder, socket and port on 127.0.0.1; creates database dbo; returns once it accepts connections.
# Stop it with: kill $(cat <data-folder>/mysqld.pid)
set -e
DIR=${1:-/tmp/sqlserver-mariadb}; PORT=${2:-3307}
mkdir -p "$DIR"
[ -d "$DIR/data/mysql" ] || mariadb-install-db --no-defaults --datadir="$DIR/data" --auth-root-authentication-method=normal --skip-test-db --user="$(id -un)" >"$DIR/install.log" 2>&1
/usr/sbin/mariadbd --no-defaults --datadir="$DIR/data" --socket="$DIR/mysqld.sock" --pid-file="$DIR/mysqld.pid" \
  --bind-address=127.0.0.1 --port="$PORT" --user="$(id -un)" --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
  --log-error="$DIR/error.log" --skip-name-resolve >/dev/null 2>&1 &
for i in $(seq 1 60); do
  mariadb --no-defaults -uroot --socket="$DIR/mysqld.sock" -e "CREATE DATABASE IF NOT EXISTS dbo" 2>/dev/null && { echo "MariaDB on 127.0.0.1:$PORT, pid $(cat "$DIR/mysqld.pid")"; exit 0; }
  sleep 0.5
done
echo "MariaDB did not start; see $DIR/error.log" >&2; exit 1
