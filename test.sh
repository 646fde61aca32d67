#!/usr/bin/env bash
# Builds the program and its tests, runs them with the xunit console runner under Mono and Xvfb,
# and ends with the line "N passed, N failed".
set -e
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/tests/Brarimex.Tests/Brarimex.Tests.vbproj" -nologo -v q -clp:ErrorsOnly
runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
cd "$root/tests/Brarimex.Tests/bin/Debug/net48"
log=$(mktemp)
set +e
MONO_IOMAP=all timeout ${BRARIMEX_TEST_TIMEOUT:-2400} xvfb-run -a mono "$runner" Brarimex.Tests.dll -parallel none -noshadow -noappdomain "$@" | tee "$log"
set -e
line=$(grep -E "Total: [0-9]+" "$log" | tail -1)
total=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/')
failed=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
errors=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
skipped=$(echo "$line" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
[ -n "$line" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
# The runner's own exit code can be spoiled after the summary by Mono finalizing an undisposed form
# at shutdown; the summary decides.
[ $((failed + errors)) -eq 0 ]
