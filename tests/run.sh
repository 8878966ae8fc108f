#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono (in Xvfb when there is no display).
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/MelneTor.Tests/MelneTor.Tests.vbproj -nologo -v q || exit 1
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
xvfb=""
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  xvfb=$!
  export DISPLAY=:97
  sleep 1
fi
export MONO_IOMAP=all
# The program is used on German machines.
export LANG=de_DE.UTF-8
# SQL mode runs against the SQL Server stand-in on this machine, with a new database.
port=${MELNETOR_SQL_PORT:-14330}
db=$(mktemp -d)/lager.db
dotnet build stubs/SqlServerStandIn/SqlServerStandIn.vbproj -nologo -v q || exit 1
mono stubs/SqlServerStandIn/bin/Debug/net48/SqlServerStandIn.exe "$port" "$db" src/schema.sql &
standin=$!
export MELNETOR_SQL="Data Source=127.0.0.1,$port;Initial Catalog=lager;User ID=sa;Password=x"
sleep 1
# The program runs once per process: the main run, then runs that end the program.
runs="exit openxml recent sql sqlexit sqllimit"
parts=("$(for r in $runs; do printf -- '-notrait run=%s ' "$r"; done)")
for r in $runs; do parts+=("-trait run=$r"); done
: > /tmp/melnetor-tests.log
for part in "${parts[@]}"; do
  mono --debug "$runner" tests/MelneTor.Tests/bin/Debug/net48/MelneTor.Tests.dll -noappdomain -parallel none $part 2>&1 | tee -a /tmp/melnetor-tests.log
done
kill "$standin" 2>/dev/null
[ -n "$xvfb" ] && kill "$xvfb" 2>/dev/null
# The runner's summary decides: Mono may still crash while it finalizes forms at exit.
PARTS=${#parts[@]} python3 - <<'PY'
import os, re, sys
text = open('/tmp/melnetor-tests.log', encoding='utf-8', errors='replace').read()
m = re.findall(r'Total: (\d+), Errors: (\d+), Failed: (\d+), Skipped: (\d+)', text)
total, errors, failed, skipped = [sum(int(x[i]) for x in m) for i in range(4)] if len(m) == int(os.environ['PARTS']) else (0, 1, 0, 0)
print(f'{total - errors - failed - skipped} passed, {failed + errors} failed, {skipped} skipped')
sys.exit(0 if total > 0 and failed + errors == 0 else 1)
PY
