#!/bin/bash
# Builds every part, its example and the stand-ins (IxnoDex.slnx), then runs all tests under Mono
# on an X display (xvfb-run where there is none). Prints "N passed, N failed"; exits non-zero on failure.
set -o pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
# The PDF viewer is a host not had here: the system opener (xdg-open) only names the file it was given.
export BROWSER=echo
dotnet build IxnoDex.slnx -nologo -clp:ErrorsOnly || exit 1

XUNIT_DIR=$(dirname "$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)")
if [ -n "$DISPLAY" ]; then XRUN=""; else XRUN="xvfb-run -a"; fi
SUMMARY=$(mktemp)
EXPECTED=0
for TESTS in tests/*/bin/Debug/net48/*.Tests.dll; do
  EXPECTED=$((EXPECTED + 1))
  # The runner sits beside the tests, so that the programs under test see their own folder as the
  # program's folder (databases, help files, stand-in programs).
  cp "$XUNIT_DIR"/* "$(dirname "$TESTS")/"
  # A test left waiting on a box nobody answers must not hold the run: it ends at the timeout as a failure.
  (cd "$(dirname "$TESTS")" && timeout 1500 $XRUN mono ./xunit.console.exe "$(basename "$TESTS")" -parallel none -noshadow -noappdomain) 2>&1 | tee -a "$SUMMARY"
done
read -r RUNS TOTAL FAILED SKIPPED < <(grep -E "^ +[A-Za-z.]+ +Total: " "$SUMMARY" | sed -E 's/.*Total: ([0-9]+), Errors: ([0-9]+), Failed: ([0-9]+), Skipped: ([0-9]+).*/\1 \2 \3 \4/' \
  | awk '{ r++; t += $1; f += $2 + $3; s += $4 } END { print r + 0, t + 0, f + 0, s + 0 }')
rm -f "$SUMMARY"
[ "$RUNS" -eq "$EXPECTED" ] || FAILED=$((FAILED + EXPECTED - RUNS))
echo "$((TOTAL - FAILED - SKIPPED)) passed, $FAILED failed"
[ "$FAILED" -eq 0 ]
