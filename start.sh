#!/usr/bin/env bash
# Starts EC10 Diagnostics against the stand-in EC10 controller (stubs/EC10Controller):
#   bash start.sh [readings file]      (default: stubs/EC10Controller/example-readings.txt)
# socat links /dev/ttyUSB0 to the controller's end of a pseudo-terminal pair; socat and the
# controller end with the program. Run test.sh once first: it installs what is missing.
set -eu
readings=$(realpath "${1:-$(dirname "$0")/stubs/EC10Controller/example-readings.txt}")
cd "$(dirname "$0")"
dotnet build -nologo -v q src/EC10Diagnostics.vbproj
dotnet build -nologo -v q stubs/EC10Controller/EC10Controller.vbproj
controller_end=$(mktemp -u)
socat PTY,link=/dev/ttyUSB0,raw,echo=0 PTY,link="$controller_end",raw,echo=0 &
socat_pid=$!
trap 'kill $socat_pid ${controller_pid:-} 2>/dev/null' EXIT
while [ ! -e "$controller_end" ]; do sleep 0.1; done
mono stubs/EC10Controller/bin/Debug/net48/EC10Controller.exe "$readings" "$controller_end" &
controller_pid=$!
LC_ALL=en_US.ISO-8859-1 mono src/bin/Debug/net48/EC10Diagnostics.exe
