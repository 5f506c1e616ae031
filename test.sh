#!/bin/bash
# Installs what is missing, builds every project and runs the tests against a private
# MariaDB on 127.0.0.1:3307 (database gestionseltefen, user seltefen).
# Last line: "N passed, N failed".
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all

if ! command -v mono >/dev/null || ! command -v mysqld >/dev/null; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete mariadb-server
fi

dotnet build bdGestionSeltefen.slnx -nologo -v q

# Private database server, removed at the end.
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
shopt -s nullglob
for f in db/*.sql; do
  mysql --socket="$DATA/sock" -uroot gestionseltefen < "$f"
done

set +e
mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/bdGestionSeltefen.Tests.dll -noshadow | tee /tmp/xunit.out
rc=${PIPESTATUS[0]}
set -e
line=$(grep -E "Total: [0-9]+" /tmp/xunit.out | tail -1)
total=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/')
failed=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
errors=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
skipped=$(echo "$line" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
exit $rc
