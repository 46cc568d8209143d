#!/usr/bin/env bash
# Inicia MariaDB, los sustitutos (SQL Server, servicios web) y el programa en la pantalla actual.
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all LANG=es_AR.UTF-8
export TP_RUN_DIR="$PWD/.run" TP_WS_SETTINGS="$PWD/.run/webservices.json" TP_RELOJES_DIR="$PWD/.run/relojes"
mkdir -p .run
dotnet build TP/src/TP.vbproj -nologo -v q
bash scripts/services.sh start
[ -f .run/database-created ] || { bash scripts/create-database.sh && touch .run/database-created; }
exec mono TP/src/bin/Debug/net48/TP.exe
