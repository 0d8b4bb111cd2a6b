#!/bin/bash
# Builds every part in BT4.slnx and runs the tests under Mono and Xvfb.
# The database stand-in is started first when its script is there (scripts/db.sh).
set -e
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
[ -f scripts/db.sh ] && bash scripts/db.sh start
[ -f stubs/Native/build.sh ] && bash stubs/Native/build.sh
dotnet build BT4.slnx -v q -nologo
xvfb-run -a dotnet test BT4.slnx --no-build -nologo
