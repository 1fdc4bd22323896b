#!/bin/sh
# Starts the stand-in for the genset controller (a device) on all three links OBLARIX can use:
#   serial  a socat pseudo-terminal pair: the program opens /dev/ttyUSB9 (listed by Mono's
#           SerialPort.GetPortNames), the simulator serves Modbus RTU on the other end,
#           /tmp/simtty. Run OBLARIX with LD_PRELOAD=stubs/ptyshim/libptyshim.so so Mono's
#           SerialPort accepts a pseudo-terminal (the script builds the shim if it is missing).
#   TCP/IP  Modbus TCP on 127.0.0.1:502 (set the program's IP to 127.0.0.1).
#   USB     the CommonV20 stand-in's socket on 127.0.0.1:$USBSIM_PORT (default 5020).
#
# Usage: stubs/start-controller.sh [MODEL] [simulator options]
#   MODEL: HGM7110 HGM7120 HGM7110A HGM7120A HGM7210 HGM7220 HGM7211 HGM7221 HGM7110-DC
#          (default HGM7220)
#   options go to Simulator.exe, e.g. --verbose (log reads too), --set 218=13.
# Needs root for /dev/ttyUSB9 and port 502. Ctrl+C or a TERM to the script stops both.
# Commands on standard input while it runs: get REG [COUNT], set REG VALUE, coils, writes,
# flash, seed, quit.
set -e
here=$(cd "$(dirname "$0")" && pwd)
model=${1:-HGM7220}
[ $# -gt 0 ] && shift
tty=${SIM_TTY:-/dev/ttyUSB9}
simtty=${SIM_END:-/tmp/simtty}
# Built by `dotnet build OBLARIX.slnx` (Debug) or on its own (Release); built here if neither is.
sim=$here/Simulator/bin/Debug/net48/Simulator.exe
[ -f "$sim" ] || sim=$here/Simulator/bin/Release/net48/Simulator.exe
if [ ! -f "$sim" ]; then
    dotnet build -c Release "$here/Simulator/Simulator.vbproj" >&2
fi
if [ ! -f "$here/ptyshim/libptyshim.so" ]; then
    gcc -shared -fPIC -O2 -Wall -o "$here/ptyshim/libptyshim.so" "$here/ptyshim/ptyshim.c" -ldl
fi

# Links left by an earlier run that was killed.
for link in "$tty" "$simtty"; do
    if [ -L "$link" ]; then rm -f "$link"; fi
done
socat pty,raw,echo=0,link="$tty" pty,raw,echo=0,link="$simtty" &
socat_pid=$!
sim_pid=
trap 'kill $sim_pid $socat_pid 2>/dev/null' EXIT
trap 'exit 130' INT TERM
i=0
while [ ! -e "$tty" ] || [ ! -e "$simtty" ]; do
    i=$((i + 1))
    if [ $i -gt 50 ]; then echo "socat did not create $tty and $simtty" >&2; exit 1; fi
    sleep 0.1
done
echo "Serial: program end $tty, simulator end $simtty (socat pid $socat_pid)"

# In the background (so a TERM to this script stops both at once), keeping standard input.
exec 3<&0
mono "$sim" "$model" --tcp --usb --rtu="$simtty" "$@" 0<&3 &
sim_pid=$!
wait $sim_pid
