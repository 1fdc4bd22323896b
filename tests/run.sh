#!/usr/bin/env bash
# Builds the solution and runs the xunit tests under Mono in a virtual X display, each test class
# in a process of its own (the program keeps its state in modules and per-thread default forms).
# Prints a closing line "N passed, N failed" and exits non-zero when a test fails.
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build OBLARIX.slnx -v q -nologo || exit 1
out=tests/bin/Debug/net48
# The serial-link test opens a socat pseudo-terminal with Mono's SerialPort, which needs this shim preloaded.
gcc -shared -fPIC -O2 -Wall -o "$out/libptyshim.so" stubs/ptyshim/ptyshim.c -ldl || exit 1
log=$(mktemp)
for class in $(grep -ho '^Public Class [A-Za-z0-9_]*Tests\b' tests/*.vb | awk '{print $3}'); do
  (cd "$out" && MONO_IOMAP=all timeout 600 xvfb-run -a -s "-screen 0 1280x1024x24" env LD_PRELOAD="$PWD/libptyshim.so" \
    mono xunit.console.exe OBLARIX.Tests.dll -noshadow -noappdomain -class "OBLARIX.$class") 2>&1 | tee -a "$log" \
    | grep -E '^\s+OBLARIX\.|\[FAIL\]|Total:|^\s+(Assert|Expected|Actual|System\.)'
done
total=$(grep -o 'Total: [0-9]*' "$log" | awk '{s+=$2} END {print s+0}')
failed=$(grep -oE '(Errors|Failed): [0-9]*' "$log" | awk '{s+=$2} END {print s+0}')
classes=$(grep -ho '^Public Class [A-Za-z0-9_]*Tests\b' tests/*.vb | wc -l)
summaries=$(grep -c 'Total: [0-9]*' "$log")
rm -f "$log"
# A class whose runner died before its summary counts as one failure.
failed=$((failed + classes - summaries))
echo "$((total - failed)) passed, $failed failed"
[ "$total" -gt 0 ] && [ "$failed" -eq 0 ]
