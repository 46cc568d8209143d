#!/usr/bin/env bash
# Starts or stops the local services TP needs in place of its host programs:
#   MariaDB (the real database engine, own data folder under .run, loopback only),
#   stubs/SqlServer (stands in for SQL Server: TDS on 127.0.0.1:1433, SQL Browser on UDP 1434),
#   stubs/WebServices (stands in for the maker's SOAP services on 127.0.0.1:8765), when present.
# Usage: scripts/services.sh start|stop      (idempotent)
set -euo pipefail
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
RUN="$ROOT/.run"
DATADIR="$RUN/mariadb"
SOCK="$RUN/mariadb.sock"
export DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1 DOTNET_SKIP_FIRST_TIME_EXPERIENCE=1

alive() { [ -f "$1" ] && kill -0 "$(cat "$1")" 2>/dev/null; }
port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
wait_for() { # what, seconds, test...
  local what="$1" secs="$2"; shift 2
  for _ in $(seq $((secs * 5))); do "$@" && return 0; sleep 0.2; done
  echo "services: $what did not come up (see $RUN)" >&2; return 1
}
db_ping() { mariadb-admin --no-defaults --socket="$SOCK" -uroot ping >/dev/null 2>&1; }

# Builds a project when its dll is missing or older than any of its sources.
build() { # csproj dll
  local dir; dir="$(dirname "$1")"
  if [ ! -f "$2" ] || [ -n "$(find "$dir" \( -name '*.cs' -o -name '*.csproj' \) -not -path '*/obj/*' -not -path '*/bin/*' -newer "$2" | head -1)" ]; then
    dotnet build "$1" -c Release -nologo -v q >"$RUN/build-$(basename "$dir").log" 2>&1 \
      || { cat "$RUN/build-$(basename "$dir").log" >&2; return 1; }
  fi
}

start_mariadb() {
  if db_ping; then return 0; fi
  if [ ! -d "$DATADIR/mysql" ]; then
    rm -rf "$DATADIR"; mkdir -p "$DATADIR"
    mariadb-install-db --no-defaults --user=root --datadir="$DATADIR" --skip-test-db \
      --lower-case-table-names=1 >"$RUN/mariadb-install.log" 2>&1 \
      || { cat "$RUN/mariadb-install.log" >&2; return 1; }
  fi
  nohup mariadbd --no-defaults --user=root --datadir="$DATADIR" --socket="$SOCK" \
    --pid-file="$RUN/mariadb.pid" --log-error="$RUN/mariadb.err" \
    --bind-address=127.0.0.1 --port=3306 --skip-name-resolve --lower-case-table-names=1 \
    --character-set-server=utf8mb4 --collation-server=utf8mb4_uca1400_as_ci \
    --innodb-buffer-pool-size=128M --innodb-log-file-size=48M >/dev/null 2>&1 &
  wait_for MariaDB 60 db_ping
}

start_dotnet() { # name csproj port [env...]
  local name="$1" proj="$2" port="$3"; shift 3
  local dll; dll="$(dirname "$proj")/bin/Release/net10.0/$(basename "$proj" .csproj).dll"
  if alive "$RUN/$name.pid"; then wait_for "$name" 60 port_open "$port"; return; fi
  build "$proj" "$dll"
  env "$@" nohup dotnet "$dll" >>"$RUN/$name.log" 2>&1 &
  echo $! >"$RUN/$name.pid"
  wait_for "$name" 60 port_open "$port"
}

stop_pid() { # pidfile
  if alive "$1"; then
    local pid; pid="$(cat "$1")"; kill "$pid"
    for _ in $(seq 150); do kill -0 "$pid" 2>/dev/null || break; sleep 0.2; done
  fi
  rm -f "$1"
}

case "${1:-}" in
  start)
    mkdir -p "$RUN"
    start_mariadb
    start_dotnet sqlserver "$ROOT/stubs/SqlServer/SqlServer.csproj" 1433
    if [ -f "$ROOT/stubs/WebServices/WebServices.csproj" ]; then
      if ! alive "$RUN/webservices.pid" && [ -f "$ROOT/stubs/WebServices/settings.json" ]; then
        cp "$ROOT/stubs/WebServices/settings.json" "$RUN/webservices.json"
      fi
      start_dotnet webservices "$ROOT/stubs/WebServices/WebServices.csproj" 8765 \
        TP_WS_SETTINGS="$RUN/webservices.json"
    fi
    ;;
  stop)
    stop_pid "$RUN/webservices.pid"
    stop_pid "$RUN/sqlserver.pid"
    stop_pid "$RUN/mariadb.pid"
    ;;
  *) echo "usage: $0 start|stop" >&2; exit 2 ;;
esac
