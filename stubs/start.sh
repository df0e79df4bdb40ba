#!/bin/bash
# Starts DynoMonitor on this machine (Mono; Xvfb unless DISPLAY is set) with the stand-ins of
# stubs/: builds it into out/, makes the working folder run/ (with C:/Dynolab/ and the example
# calibration file), joins the controller stand-in to run/COM5 and the OBD-II stand-in to run/COM6,
# and runs the program there through the launcher. Usage: bash stubs/start.sh [calibration file]
# (default C:/Dynolab/DynoShopCal.CSV in run/).
# Set the throttle, analog inputs and weather in run/control.txt; the commands that the program
# sent are in run/controller.log and run/obd.log.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
out=$root/out
run=$root/run
for project in src/DynoMonitor.vbproj stubs/Launcher/Launcher.vbproj stubs/Controller/Controller.vbproj; do
    dotnet build -nologo -v q "$root/$project" -o "$out" 
done
gcc -shared -fPIC -O2 -o "$out/ptyfix.so" "$root/stubs/ptyfix/ptyfix.c" -ldl
mkdir -p "$run/C:/Dynolab"
[ -f "$run/C:/Dynolab/DynoShopCal.CSV" ] || cp "$root/examples/DynoShopCal.CSV" "$run/C:/Dynolab/"
[ -f "$run/control.txt" ] || printf 'throttle=0\na1=2.0\na2=0\na3=0\na4=5\npress=101.3\ntemp=25\nrh=50\n' >"$run/control.txt"
cd "$run"
[ $# -gt 0 ] || set -- C:/Dynolab/DynoShopCal.CSV
socat pty,raw,echo=0,link=COM5 EXEC:"mono $out/Controller.exe $run/control.txt" &
controller=$!
socat pty,raw,echo=0,link=COM6 EXEC:"mono $out/Controller.exe obd $run/control.txt" &
scanner=$!
trap 'kill $controller $scanner 2>/dev/null' EXIT
sleep 1
export MONO_IOMAP=all LD_PRELOAD=$out/ptyfix.so
if [ -n "$DISPLAY" ]; then
    mono "$out/Launcher.exe" "$@"
else
    xvfb-run -a -s "-screen 0 1280x1024x24" mono "$out/Launcher.exe" "$@"
fi
