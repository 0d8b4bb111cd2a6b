#!/bin/bash
# Builds every part in BT4.slnx and runs the tests under Mono and Xvfb, with the SQL Server stand-in up
# (stubs/SqlServer/start.sh) on a fresh database (db/create.sh).
set -e
cd "$(dirname "$0")/.."
export MONO_IOMAP=all FONTCONFIG_FILE="$PWD/scripts/fonts.conf" LANG=${LANG:-C.UTF-8}  # Mono's Encoding.Default (VELRAVEL's log) follows the locale
bash stubs/SqlServer/start.sh
bash db/create.sh
[ -f stubs/Native/Makefile ] && make -s -C stubs/Native
dotnet build BT4.slnx -v q -nologo
xvfb-run -a dotnet test BT4.slnx --no-build -nologo -m:1
