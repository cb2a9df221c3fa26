#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono (under Xvfb where there is no display).
# Each test class runs in a process of its own, as the program's module state (共有メモリ) is process-wide.
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/VELLEVIK.Tests/VELLEVIK.Tests.vbproj -nologo -v q -clp:ErrorsOnly
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all
x=(); [ -z "${DISPLAY:-}" ] && x=(xvfb-run -a -s "-screen 0 1280x1024x24")
classes=$(grep -ho "^Public Class [^ ]*Tests" tests/VELLEVIK.Tests/*.vb | awk '{print $3}' | sort)
passed=0; failed=0; log=$(mktemp)
for c in $classes; do
  timeout 600 "${x[@]}" mono "$runner" tests/VELLEVIK.Tests/bin/Debug/net48/VELLEVIK.Tests.dll -noshadow -parallel none \
    -class "VELLEVIK.Tests.$c" "$@" > "$log" 2>&1
  rc=$?
  grep -E "\[FAIL\]|^\s+(Assert|Expected|Actual|System\.)|Total:" "$log" || true
  line=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" "$log" | tail -1)
  if [ -z "$line" ]; then
    echo "$c: no result (exit $rc)"; tail -20 "$log"; failed=$((failed + 1)); continue
  fi
  t=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line"); f=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line")
  e=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line"); s=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
  passed=$((passed + t - f - s)); failed=$((failed + f + e))
done
rm -f "$log"
# The closing line, from the runner's totals
echo "$passed passed, $failed failed"
[ "$failed" = 0 ] && [ "$passed" -gt 0 ]
