#!/usr/bin/env bash
# Builds the program and its tests, starts the stand-in drive, and runs the tests under Xvfb.
set -e
top=$(cd "$(dirname "$0")/.." && pwd)
cd "$top"
dotnet build -v q -nologo tests/MBC20.Tests
bash stubs/start-drive.sh
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
cd tests/MBC20.Tests/bin/Debug/net48
xvfb-run -a -s "-screen 0 1600x1000x24" env LD_PRELOAD="$top/stubs/bin/serialshim.so" MONO_IOMAP=all \
    mono "$runner" MBC20.Tests.dll -parallel none -noappdomain "$@"
