#!/usr/bin/env bash
# Starts the stand-in MBC20 drive behind a pty linked at DRIVE_PORT (default /dev/ttyUSB0), so that
# Setup > Com Port Settings lists it. It builds the drive program and the serial shim first.
# The drive's log of received lines goes to DRIVE_LOG (default /tmp/mbc20-drive.log).
# Start the program with LD_PRELOAD=<this folder>/bin/serialshim.so (see README.md).
set -e
here=$(cd "$(dirname "$0")" && pwd)
port=${DRIVE_PORT:-/dev/ttyUSB0}
log=${DRIVE_LOG:-/tmp/mbc20-drive.log}
mkdir -p "$here/bin"
gcc -shared -fPIC -o "$here/bin/serialshim.so" "$here/serialshim.c" -ldl
dotnet build -v q -nologo "$here/drive" -o "$here/bin/drive" > /dev/null
pkill -f "PTY,link=$port," || true
setsid socat "PTY,link=$port,raw,echo=0" EXEC:"mono $here/bin/drive/MBC20Drive.exe" 2> "$log" < /dev/null &
for _ in $(seq 50); do [ -e "$port" ] && exit 0; sleep 0.1; done
echo "the stand-in drive did not start" >&2
exit 1
