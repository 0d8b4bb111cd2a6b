#!/bin/bash
# SQL Server stand-in: starts a private PostgreSQL cluster, builds the TDS listener (SqlServer.vbproj) and starts it
# in the background, then waits until it listens. Settings (environment):
#   SQLSS_PORT   TDS port the code connects to (BT4.config DS = 127.0.0.1,PORT)   default 14330
#   SQLSS_PGPORT port of the private PostgreSQL cluster                             default 54330
#   SQLSS_DIR    folder for the cluster, the build output and the logs              default /tmp/sqlss
# Stop with stubs/SqlServer/stop.sh. A fresh database with the schema and seed: db/create.sh.
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
export SQLSS_PORT=${SQLSS_PORT:-14330} SQLSS_PGPORT=${SQLSS_PGPORT:-54330} SQLSS_DIR=${SQLSS_DIR:-/tmp/sqlss}
export SQLSS_PGBIN=${SQLSS_PGBIN:-$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)}
mkdir -p "$SQLSS_DIR/pg" "$SQLSS_DIR/run"
AS=(); if [ "$(id -u)" = 0 ]; then chown postgres "$SQLSS_DIR/pg" "$SQLSS_DIR/run"; chmod 755 "$SQLSS_DIR"; AS=(runuser -u postgres --); fi
if [ ! -f "$SQLSS_DIR/pg/PG_VERSION" ]; then
  "${AS[@]}" "$SQLSS_PGBIN/initdb" -D "$SQLSS_DIR/pg" -U postgres --auth=trust -E UTF8 --locale=C.UTF-8 >"$SQLSS_DIR/initdb.log"
fi
if ! "${AS[@]}" "$SQLSS_PGBIN/pg_ctl" -D "$SQLSS_DIR/pg" status >/dev/null 2>&1; then
  "${AS[@]}" "$SQLSS_PGBIN/pg_ctl" -D "$SQLSS_DIR/pg" -w -l "$SQLSS_DIR/run/pg.log" \
    -o "-p $SQLSS_PGPORT -c listen_addresses=127.0.0.1 -k $SQLSS_DIR/run -c fsync=off" start >/dev/null
fi
dotnet build "$HERE/SqlServer.vbproj" -c Release -o "$SQLSS_DIR/bin" -nologo -v q >"$SQLSS_DIR/build.log" 2>&1 || { cat "$SQLSS_DIR/build.log"; exit 1; }
if [ -f "$SQLSS_DIR/standin.pid" ] && kill -0 "$(cat "$SQLSS_DIR/standin.pid")" 2>/dev/null; then kill "$(cat "$SQLSS_DIR/standin.pid")"; sleep 1; fi
nohup dotnet "$SQLSS_DIR/bin/SqlServerStandIn.dll" >"$SQLSS_DIR/standin.log" 2>&1 &
echo $! >"$SQLSS_DIR/standin.pid"
for i in $(seq 1 60); do
  if (exec 3<>"/dev/tcp/127.0.0.1/$SQLSS_PORT") 2>/dev/null; then echo "SQL Server stand-in listening on 127.0.0.1,$SQLSS_PORT (PostgreSQL 127.0.0.1:$SQLSS_PGPORT)"; exit 0; fi
  sleep 0.5
done
cat "$SQLSS_DIR/standin.log"; exit 1
