#!/usr/bin/env bash
# Builds the solution and runs the xunit tests under Mono in a virtual X display.
# Prints a closing line "N passed, N failed" and exits non-zero when a test fails.
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build OBLARIX.slnx -v q -nologo || exit 1
out=tests/bin/Debug/net48
log=$(mktemp)
(cd "$out" && MONO_IOMAP=all timeout 1500 xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe OBLARIX.Tests.dll -noshadow -noappdomain) 2>&1 | tee "$log"
total=$(grep -o 'Total: [0-9]*' "$log" | awk '{s+=$2} END {print s+0}')
failed=$(grep -oE '(Errors|Failed): [0-9]*' "$log" | awk '{s+=$2} END {print s+0}')
rm -f "$log"
echo "$((total - failed)) passed, $failed failed"
[ "$total" -gt 0 ] && [ "$failed" -eq 0 ]
