#!/bin/bash
# Builds every part, the stand-ins and the tests, and runs the tests under Mono.
# Prints a last line "N passed, N failed"; exits non-zero when a test fails.
set -o pipefail
cd "$(dirname "$0")/.."
bash scripts/install.sh || exit 1
dotnet build ShakenHagakiMaker.slnx -nologo -v q -clp:ErrorsOnly || exit 1
. scripts/xvfb.sh
log=$(mktemp)
mono tests/bin/Debug/net48/xunit.console.exe tests/bin/Debug/net48/Tests.dll -parallel none -noshadow "$@" 2>&1 | tee "$log"
rc=$?
total=$(grep -oP 'Total: \K[0-9]+' "$log" | tail -1); failed=$(grep -oP 'Failed: \K[0-9]+' "$log" | tail -1)
errors=$(grep -oP 'Errors: \K[0-9]+' "$log" | tail -1); skipped=$(grep -oP 'Skipped: \K[0-9]+' "$log" | tail -1)
echo "$(( ${total:-0} - ${failed:-0} - ${skipped:-0} )) passed, $(( ${failed:-0} + ${errors:-0} )) failed, ${skipped:-0} skipped"
[ "$rc" = 0 ] && [ -n "$total" ]
