#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, creates the test database, runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
db="${EFACTURAS_TEST_DB:-efacturas_test}"
bash src/Database/create-db.sh "$db"
bash smtp.sh
bash stubs/PacRegistro/start.sh
bash printer.sh
export PGDATABASE="$db"
dotnet build eFacturasWinForms.slnx -nologo -v q
sed -i -E "s/efacturas_test[A-Za-z0-9_]*/$db/" tests/bin/Debug/net48/eFacturasWinForms.Tests.dll.config
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe"
out=$(mktemp)
# Mono's graphics library now and then crashes the test agent natively (a double free freeing a font);
# such a run reports no tests, and it is run once more. Its crash report skips gdb, which could hang.
export MONO_DEBUG=no-gdb-backtrace
for attempt in 1 2; do
  set +e
  MONO_IOMAP=all timeout 1800 xvfb-run -a bash -c 'openbox >/dev/null 2>&1 & exec mono "$0" tests/bin/Debug/net48/eFacturasWinForms.Tests.dll --noresult' "$runner" 2>&1 | tee "$out"
  rc=${PIPESTATUS[0]}
  set -e
  line=$(grep -m1 "Test Count:" "$out" || true)
  grep -q "Native Crash Reporting\|Tcp transport error" "$out" || [ -z "$line" ] || break
done
passed=$(sed -n 's/.*Passed: \([0-9]*\).*/\1/p' <<<"$line"); failed=$(sed -n 's/.*Failed: \([0-9]*\).*/\1/p' <<<"$line")
echo "${passed:-0} passed, ${failed:-0} failed"
exit "$rc"
