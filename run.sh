#!/usr/bin/env bash
# bash run.sh install | test | start
#   install: the Debian packages the program needs (Mono, Xvfb, MariaDB).
#   test:    builds everything and runs the tests against a throwaway MariaDB loaded from the schema.
#   start:   starts a MariaDB on 127.0.0.1:3306 with the schema where none runs, builds, runs PeltaNor.exe.
set -euo pipefail
cd "$(dirname "$0")"
schema=PeltaNor/Database/perumahan.sql
sql() { mariadb -h127.0.0.1 -P3306 -uroot "$@"; }

# Starts a MariaDB server on 127.0.0.1:3306 with its data in $1 (made if new) and loads the schema
# when the database is missing.
start_db() {
  [ -d "$1/mysql" ] || mariadb-install-db --datadir="$1" --auth-root-authentication-method=normal --user=root >/dev/null
  mariadbd --datadir="$1" --user=root --socket="$1/sock" --port=3306 --bind-address=127.0.0.1 >"$1/server.log" 2>&1 &
  for _ in $(seq 60); do sql -e 'SELECT 1' >/dev/null 2>&1 && break; sleep 0.5; done
  sql -e 'USE perumahan' 2>/dev/null || sql <"$schema"
}

case "${1:-}" in
  install)
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth mariadb-server
    ;;
  test)
    if sql -e 'SELECT 1' >/dev/null 2>&1; then echo "A server already listens on 127.0.0.1:3306; stop it first." >&2; exit 1; fi
    data=$(mktemp -d)
    trap 'mariadb-admin -h127.0.0.1 -uroot shutdown 2>/dev/null || true; rm -rf "$data"' EXIT
    start_db "$data"
    status=0
    timeout 1800 xvfb-run -a dotnet test PeltaNor.slnx | tee "$data/test.log" || status=$?
    sed -n 's/.*Failed: *\([0-9]*\), Passed: *\([0-9]*\).*/\2 passed, \1 failed/p' "$data/test.log"
    exit "$status"
    ;;
  start)
    if ! sql -e 'SELECT 1' >/dev/null 2>&1; then mkdir -p .data && start_db "$PWD/.data"
    else sql -e 'USE perumahan' 2>/dev/null || sql <"$schema"; fi
    dotnet build PeltaNor.slnx
    cd PeltaNor/bin/Debug/net48 && exec mono PeltaNor.exe
    ;;
  *) echo "use: bash run.sh install | test | start" >&2; exit 2 ;;
esac
