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
# Each test project in turn. Mono's drawing library (libgdiplus) is not thread-safe and its finalizers run on their own
# thread, so a test host can, rarely, abort in native code (seen once: "malloc_consolidate(): invalid chunk size" in
# MSR.Tests with no test failing) or hang with no CPU use (seen in MSR.Tests and XMS.Tests; in XMS.Tests gdb showed
# Mono's domain unload waiting after the last test); a project whose host crashed, or that gave no result in 10 minutes,
# runs once more on a fresh database, a failed test fails at once.
fail=0
for p in $(grep -o 'tests/[^"]*proj' BT4.slnx); do
  log=$(mktemp); rc=0
  timeout -k 10 600 xvfb-run -a dotnet test "$p" --no-build -nologo > "$log" 2>&1 || rc=$?
  cat "$log"
  if [ "$rc" = 124 ] || { [ "$rc" != 0 ] && grep -q "Test host process crashed" "$log"; }; then
    echo "test host crashed or hung: $p runs once more"; rc=0
    bash db/create.sh
    timeout -k 10 600 xvfb-run -a dotnet test "$p" --no-build -nologo || rc=$?
  fi
  rm -f "$log"; [ "$rc" = 0 ] || fail=1
done
exit $fail
