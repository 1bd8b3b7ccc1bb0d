#!/usr/bin/env bash
# Runs every test project (window code needs a display: Xvfb) and prints one closing line of totals.
set -uo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
# The culture run.sh starts the program with (day-first dates).
export LANG=en_AU.UTF-8
log=$(mktemp)
xvfb-run -a dotnet test Valtatia.sln --no-build -nologo -m:1 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
passed=$(grep -oE 'Passed: +[0-9]+' "$log" | awk '{s+=$2} END {print s+0}')
failed=$(grep -oE 'Failed: +[0-9]+' "$log" | awk '{s+=$2} END {print s+0}')
echo "tests: $passed passed, $failed failed"
[ "$rc" -eq 0 ] && [ "$failed" -eq 0 ] && [ "$passed" -gt 0 ]
