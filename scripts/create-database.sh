#!/usr/bin/env bash
# Creates TP's database on the local MariaDB (started by scripts/services.sh start) and loads the schema
# script TP/db/TP.sql through the SQL Server stand-in's loader, i.e. the same T-SQL translation the
# program's own statements get. Also creates the login tp/tp the program uses.
# Usage: scripts/create-database.sh [DBNAME]      (default TP; drops and recreates it)
set -euo pipefail
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
RUN="$ROOT/.run"
DB="${1:-TP}"
PROJ="$ROOT/stubs/SqlServer/SqlServer.csproj"
DLL="$ROOT/stubs/SqlServer/bin/Release/net10.0/SqlServer.dll"
export DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1 DOTNET_SKIP_FIRST_TIME_EXPERIENCE=1

if ! mariadb-admin --no-defaults --socket="$RUN/mariadb.sock" -uroot ping >/dev/null 2>&1; then
  echo "create-database: MariaDB is not running; run scripts/services.sh start first" >&2; exit 1
fi
mariadb --no-defaults --socket="$RUN/mariadb.sock" -uroot <<SQL
DROP DATABASE IF EXISTS \`$DB\`;
CREATE DATABASE \`$DB\` CHARACTER SET utf8mb4 COLLATE utf8mb4_uca1400_as_ci;
CREATE USER IF NOT EXISTS 'tp'@'localhost' IDENTIFIED BY 'tp';
CREATE USER IF NOT EXISTS 'tp'@'127.0.0.1' IDENTIFIED BY 'tp';
GRANT ALL PRIVILEGES ON \`TP\`.* TO 'tp'@'localhost', 'tp'@'127.0.0.1';
GRANT ALL PRIVILEGES ON \`TP\\_%\`.* TO 'tp'@'localhost', 'tp'@'127.0.0.1';
GRANT ALL PRIVILEGES ON \`$DB\`.* TO 'tp'@'localhost', 'tp'@'127.0.0.1';
SQL
[ -f "$DLL" ] || dotnet build "$PROJ" -c Release -nologo -v q
dotnet "$DLL" --load "$DB" "$ROOT/TP/db/TP.sql"
