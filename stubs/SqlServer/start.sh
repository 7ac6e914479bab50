#!/bin/bash
# Starts the SQL Server stand-in: a PostgreSQL cluster of its own on 127.0.0.1 and
# bin/SqlServer.exe (TDS on 127.0.0.1:$IXLEZA_SQL_PORT), then loads db/ into the database
# when that database is new. Stop both with stubs/SqlServer/stop.sh.
# Settings (environment, with defaults):
#   IXLEZA_SQL_PORT=1433                 port of the stand-in (the program's "server")
#   IXLEZA_DB=IxleZa                     database that db/ is loaded into
#   IXLEZA_PG_PORT=54320                 port of the PostgreSQL cluster behind it
#   IXLEZA_PG_DATA=/var/tmp/ixleza-pg    its data folder (logs: pg.log, sqlserver.log there)
# Needs Debian's postgresql and mono-devel: apt-get install -y postgresql mono-devel
set -e
ROOT=$(cd "$(dirname "$0")/../.." && pwd)
SQL_PORT=${IXLEZA_SQL_PORT:-1433}
DB=${IXLEZA_DB:-IxleZa}
PG_PORT=${IXLEZA_PG_PORT:-54320}
PG_DATA=${IXLEZA_PG_DATA:-/var/tmp/ixleza-pg}
PG_BIN=$(ls -d /usr/lib/postgresql/*/bin 2>/dev/null | sort -V | tail -1)
[ -x "$PG_BIN/initdb" ] || { echo "PostgreSQL not found: apt-get install -y postgresql" >&2; exit 1; }
command -v mono >/dev/null || { echo "Mono not found: apt-get install -y mono-devel" >&2; exit 1; }

# PostgreSQL refuses to run as root: root runs it as the postgres user.
if [ "$(id -u)" = 0 ]; then AS_PG="runuser -u postgres --"; else AS_PG=""; fi
mkdir -p "$PG_DATA"
[ "$(id -u)" = 0 ] && chown postgres:postgres "$PG_DATA" && chmod 700 "$PG_DATA"
if [ ! -f "$PG_DATA/PG_VERSION" ]; then
    $AS_PG "$PG_BIN/initdb" -D "$PG_DATA" -U postgres -A trust -E UTF8 --locale=C.UTF-8 >/dev/null
fi
# alive PID: a running process, not a zombie left by a killed server
alive() { [ -n "$1" ] && [ -d "/proc/$1" ] && ! grep -q '^State:[[:space:]]*Z' "/proc/$1/status" 2>/dev/null; }
if ! "$PG_BIN/pg_isready" -q -h 127.0.0.1 -p "$PG_PORT"; then
    if [ -f "$PG_DATA/postmaster.pid" ] && ! alive "$(head -1 "$PG_DATA/postmaster.pid")"; then
        rm -f "$PG_DATA/postmaster.pid"
    fi
    $AS_PG "$PG_BIN/pg_ctl" -D "$PG_DATA" -l "$PG_DATA/pg.log" -w -t 60 \
        -o "-h 127.0.0.1 -p $PG_PORT -k '' -c max_connections=400" start >/dev/null
fi

[ -f "$ROOT/bin/SqlServer.exe" ] || dotnet build "$ROOT/stubs/SqlServer/SqlServer.vbproj" -nologo -v q
PG="Host=127.0.0.1;Port=$PG_PORT;Username=postgres"
# A new database gets made and db/ loaded; files added to db/ later go in on the next start.
mono "$ROOT/bin/SqlServer.exe" --pg "$PG" --database "$DB" --load "$ROOT/db"

PIDFILE="$PG_DATA/sqlserver.pid"
if [ -f "$PIDFILE" ] && alive "$(cat "$PIDFILE")"; then
    echo "SQL Server stand-in already running (pid $(cat "$PIDFILE"))"
else
    nohup mono "$ROOT/bin/SqlServer.exe" --pg "$PG" --port "$SQL_PORT" >"$PG_DATA/sqlserver.log" 2>&1 </dev/null &
    echo $! >"$PIDFILE"
fi
for i in $(seq 1 100); do
    if (exec 3<>"/dev/tcp/127.0.0.1/$SQL_PORT") 2>/dev/null; then
        echo "SQL Server stand-in on 127.0.0.1:$SQL_PORT (database $DB, PostgreSQL on $PG_PORT)"
        exit 0
    fi
    sleep 0.2
done
echo "SQL Server stand-in did not answer; see $PG_DATA/sqlserver.log" >&2
exit 1
