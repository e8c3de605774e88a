#!/usr/bin/env bash
# Builds the whole suite and runs its tests (under Xvfb, with the services the tests need).
set -e
ROOT=$(cd "$(dirname "$0")/.." && pwd)
cd "$ROOT"
bash scripts/setup.sh
dotnet build Academy.sln -nologo -v q
source scripts/services.sh
export MONO_IOMAP=all
log=$(mktemp)
set +e
# -noreset: Xvfb otherwise resets when its last client disconnects, and a test host connecting meanwhile fails to open
# the display (every WinForms test of that assembly then fails).
xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" dotnet test Academy.sln --no-build -nologo --blame-hang-timeout 5min 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
set -e
# One plain closing line for all test assemblies.
passed=$(grep -oE "Passed: +[0-9]+" "$log" | awk '{s+=$2} END {print s+0}')
failed=$(grep -oE "Failed: +[0-9]+" "$log" | awk '{s+=$2} END {print s+0}')
echo "Tests: $passed passed, $failed failed"
exit $rc
