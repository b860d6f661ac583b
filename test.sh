#!/usr/bin/env bash
# Builds every part and runs all tests under Mono. The tests open windows: run it where an X server
# is, or as `xvfb-run -a ./test.sh`.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build AutoRunLisp.slnx
export MONO_IOMAP=all
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
out=$(mktemp)
set +e
mono "$runner" AutoRunLisp.Tests/bin/Debug/net48/AutoRunLisp.Tests.dll -noshadow | tee "$out"
status=${PIPESTATUS[0]}
grep -oE 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+' "$out" | awk -F'[ ,]+' '{print $2-$4-$6-$8 " passed, " $4+$6 " failed"}'
rm -f "$out"
exit "$status"
