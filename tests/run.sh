#!/bin/bash
# Builds the tests and runs them in one thread under Xvfb, against the stand-ins that start.sh sets up
# (sensor on COM3 and, for the USB tests, on USB0, which the FTDI stand-in reaches once FTD2XX_PORT names it).
set -e
cd "$(dirname "$0")/.."
dotnet build -nologo -v q -clp:ErrorsOnly tests/SConfig.Tests.vbproj
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
unset DISPLAY
# The program's saved preferences (My.Settings) go to a fresh folder, so each run starts from the defaults.
export XDG_DATA_HOME=$(mktemp -d)
FTD2XX_PORT=none USB=1 OUT=$PWD/tests/bin/Debug/net48 ./start.sh mono --debug "$runner" SConfig.Tests.dll -parallel none -maxthreads 1 -noshadow
