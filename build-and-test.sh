#!/bin/bash
# Builds every part, its example and the stand-ins (IxnoDex.slnx), then runs all tests under Mono
# on an X display (xvfb-run where there is none). Prints "N passed, N failed"; exits non-zero on failure.
set -o pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build IxnoDex.slnx -nologo -clp:ErrorsOnly || exit 1

XUNIT=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
TESTS=$(ls tests/*/bin/Debug/net48/*.Tests.dll)
if [ -n "$DISPLAY" ]; then XRUN=""; else XRUN="xvfb-run -a"; fi
$XRUN mono "$XUNIT" $TESTS -parallel none -noshadow 2>&1 | tee /tmp/xunit-summary.txt
TOTALS=$(grep "GRAND TOTAL:" /tmp/xunit-summary.txt || grep -E "Total: [0-9]+" /tmp/xunit-summary.txt | tail -1)
read -r TOTAL ERRORS FAILED SKIPPED < <(echo "$TOTALS" | sed -E 's/.*(GRAND TOTAL:|Total:) *([0-9]+),? *(Errors:)? *([0-9]+),? *(Failed:)? *([0-9]+),? *(Skipped:)? *([0-9]+).*/\2 \4 \6 \8/')
[ -n "$TOTAL" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((TOTAL - ERRORS - FAILED - SKIPPED)) passed, $((FAILED + ERRORS)) failed"
[ "$((FAILED + ERRORS))" -eq 0 ]
