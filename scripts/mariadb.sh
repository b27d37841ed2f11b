#!/bin/bash
# Starts a private MariaDB on 127.0.0.1:${DB_PORT:-3306} (data in ${DB_DIR:-/tmp/security-mariadb}),
# creates the database `limitlogins` with user limitlogins/limitlogins and applies the schema.
# Usage: scripts/mariadb.sh start|stop
set -e
DIR=${DB_DIR:-/tmp/security-mariadb}; PORT=${DB_PORT:-3306}
ROOT=$(cd "$(dirname "$0")/.." && pwd)
case "$1" in
start)
  if [ ! -d "$DIR/data/mysql" ]; then
    mkdir -p "$DIR"; chown mysql:mysql "$DIR"
    mariadb-install-db --user=mysql --datadir="$DIR/data" >/dev/null
  fi
  mariadbd --user=mysql --datadir="$DIR/data" --socket="$DIR/sock" --pid-file="$DIR/pid" \
    --bind-address=127.0.0.1 --port="$PORT" --skip-grant-tables=0 >"$DIR/log" 2>&1 &
  for i in $(seq 60); do mariadb --socket="$DIR/sock" -e 'select 1' >/dev/null 2>&1 && break; sleep 0.5; done
  mariadb --socket="$DIR/sock" <<SQL
CREATE DATABASE IF NOT EXISTS limitlogins;
CREATE USER IF NOT EXISTS 'limitlogins'@'%' IDENTIFIED BY 'limitlogins';
CREATE USER IF NOT EXISTS 'limitlogins'@'localhost' IDENTIFIED BY 'limitlogins';
GRANT ALL ON limitlogins.* TO 'limitlogins'@'%';
GRANT ALL ON limitlogins.* TO 'limitlogins'@'localhost';
SQL
  [ -f "$ROOT/001_LimitLogins3/src/Database/schema.sql" ] && mariadb --socket="$DIR/sock" limitlogins < "$ROOT/001_LimitLogins3/src/Database/schema.sql"
  echo "MariaDB on 127.0.0.1:$PORT (socket $DIR/sock)" ;;
stop)
  [ -f "$DIR/pid" ] && kill "$(cat "$DIR/pid")" && for i in $(seq 40); do [ -f "$DIR/pid" ] || break; sleep 0.5; done ;;
esac
