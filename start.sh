#!/bin/bash
# Runs S Config under mono against the sensor stand-in on COM3; USB=1 adds the FTDI stand-in on USB0.
# OUT names another output folder to run in, and arguments replace the program's command line (the tests use both).
set -e
cd "$(dirname "$0")"
root=$PWD out=${OUT:-$PWD/src/bin/Debug/net48}
dotnet build -nologo -v q -clp:ErrorsOnly src/SConfig.vbproj
dotnet build -nologo -v q -clp:ErrorsOnly stubs/Sensor/Sensor.vbproj
sensor="mono $root/stubs/Sensor/bin/Debug/net48/Sensor.exe"
gcc -shared -fPIC -o "$out/libptyshim.so" stubs/ptyshim.c -ldl
cd "$out"
rm -f COM[0-9]* USB[0-9]* FTD2XX.DLL '\FTD2XX.DLL'
pids=()
trap 'kill "${pids[@]}" 2>/dev/null' EXIT
trap exit INT TERM
socat pty,link=COM3,raw,echo=0 EXEC:"$sensor" & pids+=($!)
links=COM3
if [ "$USB" = 1 ]; then
  gcc -shared -fPIC -o FTD2XX.DLL "$root/stubs/ftd2xx.c"
  touch '\FTD2XX.DLL'
  export FTD2XX_DESCRIPTION=${FTD2XX_DESCRIPTION:-QuareLin} FTD2XX_SERIAL=${FTD2XX_SERIAL:-QL000001}
  socat pty,link=USB0,raw,echo=0 EXEC:"$sensor" & pids+=($!)
  links+=" USB0"
fi
if [ -z "$DISPLAY" ]; then
  n=99; while [ -e /tmp/.X$n-lock ]; do n=$((n+1)); done
  Xvfb :$n -screen 0 1280x1024x24 -nolisten tcp & pids+=($!)
  export DISPLAY=:$n; links+=" /tmp/.X11-unix/X$n"
fi
for f in $links; do for i in {1..50}; do [ -e "$f" ] && break; sleep 0.1; done; done
[ $# -gt 0 ] || set -- mono S_Config.exe
LD_PRELOAD=$out/libptyshim.so "$@" & pids+=($!)
wait $!
