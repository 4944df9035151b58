#!/bin/bash
# Starts the program on a pseudo-terminal pair (program side /dev/ttyUSB80) whose far end the module
# bus stand-in answers (stubs/ModuleBus); the bus and the pair end when the program closes.
set -e
cd "$(dirname "$0")"
gcc -shared -fPIC -o stubs/modemlines.so stubs/modemlines.c -ldl
dotnet build src -nologo -v q
dotnet build stubs/ModuleBus -nologo -v q
rm -f /dev/ttyUSB80 /dev/ttyUSB81
socat pty,raw,echo=0,link=/dev/ttyUSB80 pty,raw,echo=0,link=/dev/ttyUSB81 &
pair=$!
while [ ! -e /dev/ttyUSB81 ]; do sleep 0.1; done
export LD_PRELOAD=$PWD/stubs/modemlines.so
mono stubs/ModuleBus/bin/Debug/net48/ModuleBus.exe /dev/ttyUSB81 1=relay 2=relay 3=relay 4=relay \
  5=input:10110010 6=analog:1.23,2.50,0.00,3.30,4.75,0.12,9.99,5.00 7=segment 8=lcd &
bus=$!
mono src/bin/Debug/net48/CPGARVIDEX531.exe || true
kill $bus $pair 2>/dev/null || true
