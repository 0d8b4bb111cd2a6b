#!/bin/bash
# The program's start: brings up the SQL Server stand-in on a fresh database (stubs/SqlServer/start.sh, db/create.sh)
# when it is not listening, builds BT4MENU.exe if it is missing, then runs it under Mono (Xvfb when there is no display).
set -e
cd "$(dirname "$0")/.."
if ! (exec 3<>"/dev/tcp/127.0.0.1/${SQLSS_PORT:-14330}") 2>/dev/null; then bash stubs/SqlServer/start.sh; bash db/create.sh; fi
[ -f 009_BT4MENU/src/bin/Debug/BT4MENU.exe ] || { make -s -C stubs/Native; dotnet build 009_BT4MENU/src/BT4MENU.vbproj -v q -nologo; }
cd 009_BT4MENU/src/bin/Debug
export MONO_IOMAP=all FONTCONFIG_FILE="$(cd ../../../.. && pwd)/scripts/fonts.conf"
if [ -n "$DISPLAY" ]; then exec mono BT4MENU.exe; else exec xvfb-run -a mono BT4MENU.exe; fi
