#!/usr/bin/env bash
# ./run.sh test   builds everything, starts MariaDB (fresh from db/), the API stand-in and Xvfb,
#                 then runs all tests.
# ./run.sh start  builds, starts the same services (keeping the database if it exists) and the
#                 program in its own folder.
set -euo pipefail
ROOT=$(cd "$(dirname "$0")" && pwd)
RUN="$ROOT/.run"
SOCK="$RUN/mysql.sock"
mkdir -p "$RUN"
export MONO_IOMAP=all
export RALLABEX_DB="Server=$SOCK;Protocol=Unix;User ID=root;Database=rallabex"
STARTED=()

start_db() {
  if [ ! -d "$RUN/db/mysql" ]; then
    mariadb-install-db --user=root --datadir="$RUN/db" >"$RUN/db-install.log" 2>&1
  fi
  if ! mariadb-admin --socket="$SOCK" -uroot ping >/dev/null 2>&1; then
    mariadbd --user=root --datadir="$RUN/db" --socket="$SOCK" --skip-networking --pid-file="$RUN/mysql.pid" >"$RUN/db.log" 2>&1 &
    STARTED+=($!)
    for _ in $(seq 60); do mariadb-admin --socket="$SOCK" -uroot ping >/dev/null 2>&1 && break; sleep 1; done
  fi
  if [ "$1" = fresh ] || ! mariadb --socket="$SOCK" -uroot -e "use rallabex" 2>/dev/null; then
    mariadb --socket="$SOCK" -uroot -e "DROP DATABASE IF EXISTS rallabex"
    mariadb --socket="$SOCK" -uroot < "$ROOT/db/schema.sql"
    mariadb --socket="$SOCK" -uroot < "$ROOT/db/seed.sql"
  fi
}

start_api() {
  if ! curl -s -o /dev/null http://127.0.0.1:8686/; then
    dotnet "$ROOT/stubs/ApiServer/bin/Debug/net10.0/ApiServer.dll" >"$RUN/api.log" 2>&1 &
    STARTED+=($!)
    for _ in $(seq 30); do curl -s -o /dev/null http://127.0.0.1:8686/ && break; sleep 1; done
  fi
}

start_display() {
  if [ -z "${DISPLAY:-}" ]; then
    Xvfb :99 -screen 0 1280x1024x24 >"$RUN/xvfb.log" 2>&1 &
    STARTED+=($!)
    export DISPLAY=:99
    sleep 1
  fi
}

dotnet build "$ROOT/stubs/ApiServer/ApiServer.vbproj" -nologo -v q >/dev/null
case "${1:-}" in
  test)
    trap 'kill "${STARTED[@]}" 2>/dev/null || true' EXIT
    start_db fresh; start_api; start_display
    dotnet build "$ROOT/tests/RallaBex.Tests.vbproj" -nologo -v q
    cd "$ROOT/tests/bin/Debug/net48" && mono xunit.console.exe RallaBex.Tests.dll -parallel none
    ;;
  start)
    dotnet build "$ROOT/src/RallaBex.vbproj" -nologo -v q
    start_db keep; start_api; start_display
    cd "$ROOT/src/bin/Debug" && exec mono RallaBex.exe
    ;;
  *) echo "usage: ./run.sh test|start"; exit 2 ;;
esac
