#!/bin/bash
# SQL Server stand-in: stops the TDS listener and the private PostgreSQL cluster that start.sh started.
SQLSS_DIR=${SQLSS_DIR:-/tmp/sqlss}
SQLSS_PGBIN=${SQLSS_PGBIN:-$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)}
[ -f "$SQLSS_DIR/standin.pid" ] && kill "$(cat "$SQLSS_DIR/standin.pid")" 2>/dev/null && rm -f "$SQLSS_DIR/standin.pid"
AS=(); [ "$(id -u)" = 0 ] && AS=(runuser -u postgres --)
"${AS[@]}" "$SQLSS_PGBIN/pg_ctl" -D "$SQLSS_DIR/pg" -m fast stop >/dev/null 2>&1 || true
