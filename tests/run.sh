#!/usr/bin/env bash
# Builds the solution and runs the xunit tests under Mono in a virtual X display.
# Prints a closing line "N passed, N failed" and exits non-zero when a test fails.
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build OBLARIX.slnx -v q -nologo || exit 1
out=tests/bin/Debug/net48
# The serial-link test opens a socat pseudo-terminal with Mono's SerialPort, which needs this shim preloaded.
gcc -shared -fPIC -O2 -Wall -o "$out/libptyshim.so" stubs/ptyshim/ptyshim.c -ldl || exit 1
log=$(mktemp)
(cd "$out" && MONO_IOMAP=all timeout 1500 xvfb-run -a -s "-screen 0 1280x1024x24" env LD_PRELOAD="$PWD/libptyshim.so" mono xunit.console.exe OBLARIX.Tests.dll -noshadow -noappdomain) 2>&1 | tee "$log"
total=$(grep -o 'Total: [0-9]*' "$log" | awk '{s+=$2} END {print s+0}')
failed=$(grep -oE '(Errors|Failed): [0-9]*' "$log" | awk '{s+=$2} END {print s+0}')
rm -f "$log"
echo "$((total - failed)) passed, $failed failed"
[ "$total" -gt 0 ] && [ "$failed" -eq 0 ]
