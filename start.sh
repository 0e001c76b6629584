#!/bin/bash
# Starts the terminal as a user runs it: the stand-in wagering server on port ${PORT:-8765}, then the
# program from the run folder run/, talking to the stand-in through http_proxy. Without a display it
# opens one with xvfb-run.
set -e
cd "$(dirname "$0")"
PORT=${PORT:-8765}
dotnet build stubs/WagerService -v q -nologo > /dev/null
gcc -shared -fPIC -O2 -o stubs/pdiscan/libpdiscan64.so stubs/pdiscan/pdiscan.c -lpthread
mkdir -p run
cp -n stubs/Sounds/chimes.wav 'run/c:\Windows\Media\chimes.wav' 2>/dev/null || true
cp src/ToolTips.txt 'src/bin/Debug/net48\ToolTips.txt'
mono stubs/WagerService/bin/Debug/net48/WagerService.exe "$PORT" > run/wagerservice.log 2>&1 &
server=$!
trap 'kill $server' EXIT
sleep 2
cd run
touch slips.txt
export http_proxy=http://127.0.0.1:$PORT LD_LIBRARY_PATH=$PWD/../stubs/pdiscan PDISCAN_SLIPS=${PDISCAN_SLIPS:-$PWD/slips.txt}
if [ -n "$DISPLAY" ]; then
  mono ../src/bin/Debug/net48/Terminals.exe
else
  xvfb-run -a -s "-screen 0 1280x1024x24" mono ../src/bin/Debug/net48/Terminals.exe
fi
