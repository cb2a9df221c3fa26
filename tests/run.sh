#!/usr/bin/env bash
# Builds the program and its tests, then runs every test under Mono (under Xvfb where there is no display).
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/VELLEVIK.Tests/VELLEVIK.Tests.vbproj -nologo -v q -clp:ErrorsOnly
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all
set +e
x=(); [ -z "${DISPLAY:-}" ] && x=(xvfb-run -a -s "-screen 0 1280x1024x24")
timeout 2400 "${x[@]}" mono "$runner" tests/VELLEVIK.Tests/bin/Debug/net48/VELLEVIK.Tests.dll -noshadow -parallel none "$@" 2>&1 | tee /tmp/vellevik-tests.log
rc=${PIPESTATUS[0]}
set -e
# The closing line: N passed, N failed (from the runner's totals)
line=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" /tmp/vellevik-tests.log | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line"); failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line"); skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
echo "${total:+$((total - failed - skipped)) passed, $((failed + errors)) failed}"
[ -n "$line" ] && [ "$rc" = 0 ]
