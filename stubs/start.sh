#!/usr/bin/env bash
# Starts PelbeDor on this machine as a user starts it on Windows: the stand-ins first (standins.sh),
# then the program, built and run by Mono from its output folder, which is its program folder.
# Under Xvfb when there is no display.
set -e
top=$(cd "$(dirname "$0")/.." && pwd)
bash "$top/stubs/standins.sh"
dotnet build "$top/src/PelbeDor.vbproj" -v q -nologo
cd "$top/src/bin/Debug/net48"
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then exec mono PelbeDor.exe; else exec xvfb-run -a mono PelbeDor.exe; fi
