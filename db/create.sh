#!/bin/bash
# Creates a fresh database (default BT4DB) through the SQL Server stand-in: drops and creates it in the stand-in's PostgreSQL
# (with the stand-in's functions, stubs/SqlServer/pg_init.sql), then runs every db/tables/*.sql and then db/seed/*.sql
# through the stand-in's T-SQL translator. Run stubs/SqlServer/start.sh first (same SQLSS_* settings).
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
DB=${1:-BT4DB}
SQLSS_DIR=${SQLSS_DIR:-/tmp/sqlss}
RUN=(dotnet "$SQLSS_DIR/bin/SqlServerStandIn.dll")
"${RUN[@]}" --create "$DB"
"${RUN[@]}" --run "$DB" "$HERE"/tables/*.sql
"${RUN[@]}" --run "$DB" "$HERE"/seed/*.sql
echo "database $DB: $(ls "$HERE"/tables/*.sql | wc -l) tables, seed loaded"
