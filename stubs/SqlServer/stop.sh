#!/bin/bash
# Stops what stubs/SqlServer/start.sh started: the stand-in (by its pid file) and its PostgreSQL.
PG_DATA=${IXLEZA_PG_DATA:-/var/tmp/ixleza-pg}
PG_BIN=$(ls -d /usr/lib/postgresql/*/bin 2>/dev/null | sort -V | tail -1)
PIDFILE="$PG_DATA/sqlserver.pid"
if [ -f "$PIDFILE" ]; then kill "$(cat "$PIDFILE")" 2>/dev/null; rm -f "$PIDFILE"; fi
if [ "$(id -u)" = 0 ]; then AS_PG="runuser -u postgres --"; else AS_PG=""; fi
[ -f "$PG_DATA/PG_VERSION" ] && $AS_PG "$PG_BIN/pg_ctl" -D "$PG_DATA" -m fast -w stop >/dev/null 2>&1
exit 0
