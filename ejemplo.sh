#!/bin/bash
# Builds and runs the example program (examples/Ejemplo) under Mono against a private MariaDB.
set -e
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v mysqld >/dev/null; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete mariadb-server
fi
dotnet build examples/Ejemplo/Ejemplo.vbproj -nologo -v q
source db/servidor.sh
mono examples/Ejemplo/bin/Debug/net48/Ejemplo.exe
