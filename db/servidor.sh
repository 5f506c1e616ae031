#!/bin/bash
# Sourced by test.sh and ejemplo.sh: starts a private MariaDB on 127.0.0.1:3307 with database
# gestionseltefen (user seltefen, password seltefen) loaded from db/*.sql, and stops it on exit.
DATA=$(mktemp -d /tmp/gestionseltefen-db.XXXXXX)
mysql_install_db --no-defaults --datadir="$DATA" --auth-root-authentication-method=normal >/dev/null
mysqld --no-defaults --datadir="$DATA" --socket="$DATA/sock" --port=3307 --bind-address=127.0.0.1 \
  --user=root --old-mode=UTF8_IS_UTF8MB3,NO_NULL_COLLATION_IDS \
  --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci >"$DATA/log" 2>&1 &
DBPID=$!
trap 'kill $DBPID 2>/dev/null; wait $DBPID 2>/dev/null; rm -rf "$DATA"' EXIT
for i in $(seq 1 60); do
  mysqladmin --socket="$DATA/sock" -uroot ping >/dev/null 2>&1 && break
  sleep 1
done
mysql --socket="$DATA/sock" -uroot <<'SQL'
CREATE DATABASE gestionseltefen CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE USER 'seltefen'@'localhost' IDENTIFIED VIA mysql_native_password USING PASSWORD('seltefen');
GRANT ALL ON gestionseltefen.* TO 'seltefen'@'localhost';
SQL
for f in db/*.sql; do
  mysql --socket="$DATA/sock" -uroot gestionseltefen < "$f"
done
