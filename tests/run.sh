#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, starts the stand-ins on the test folder's
# database and runs the tests under Mono (under Xvfb where there is no display).
# Prints "N passed, N failed" last; exits non-zero when a test fails.
set -u
cd "$(dirname "$0")/.."
out=tests/Meso43.Tests/bin/Debug/net48
dotnet build -nologo -v q -clp:ErrorsOnly tests/Meso43.Tests/Meso43.Tests.vbproj || { echo "0 passed, 1 failed"; exit 1; }
bash stubs/start.sh "$out" || { echo "0 passed, 1 failed"; exit 1; }
run="cd $out && MONO_IOMAP=all mono xunit.console.exe Meso43.Tests.dll -noshadow -verbose -notrait Art=Kindprozess"
if [ -n "${DISPLAY:-}" ]; then bash -c "$run"; else xvfb-run -a bash -c "$run"; fi 2>&1 | tee "$out/tests.log"
[ -f "$out/stubs.pid" ] && kill $(cat "$out/stubs.pid") 2>/dev/null
sum=$(grep -E "Total: [0-9]+" "$out/tests.log" | tail -n 1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$sum"); failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$sum")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$sum"); skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$sum")
[ -n "$sum" ] || { total=0 failed=0 errors=1 skipped=0; }
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[ "$((failed + errors))" -eq 0 ] && [ "$total" -gt 0 ]
