#!/bin/bash
# Builds the whole suite into dist/ and runs the tests under Mono (on a display, or under Xvfb).
set -o pipefail
cd "$(dirname "$0")"
dotnet build suite.sln -nologo -v:q || exit 1
export MONO_IOMAP=all
RUNNER=$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3" -name xunit.console.exe -path '*net452*' | head -1)
RUN=(mono "$RUNNER" tests/bin/Debug/net48/Tests.dll -parallel none -noshadow)
if [ -z "$DISPLAY" ]; then RUN=(xvfb-run -a -s "-screen 0 1280x1024x24" "${RUN[@]}"); fi
LOG=$(mktemp)
"${RUN[@]}" 2>&1 | tee "$LOG"
rc=${PIPESTATUS[0]}
line=$(grep -E 'Total: [0-9]+' "$LOG" | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line"); failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line"); skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
[ -z "$total" ] && { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
exit $rc
