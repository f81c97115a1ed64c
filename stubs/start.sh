#!/usr/bin/env bash
# Starts the program as on a PC with the transmitter attached (host stand-ins, not the program):
# builds it, joins the transmitter stand-in by socat to a pty linked as /dev/ttyUSB0, then runs the
# program through the DataReceived launcher with the modem-line library preloaded, and stops the
# transmitter when the program ends. The sample absorbance (AU) is read from $C1_SAMPLE, the
# transmitter's stored settings are kept in $C1_STATE. The program runs in the home folder, where
# Mono makes its data folder "C:\Cylenix_C1\" as a folder of that name. stubs/fonts.conf draws the forms'
# Windows font with Liberation Sans.
set -euo pipefail
cd "$(dirname "$0")/.."
root="$PWD"
gcc -shared -fPIC -O2 -o stubs/libptymodem.so stubs/ptymodem.c -ldl
dotnet build C1Config310.slnx -v q -nologo > /dev/null
dir="${HOME}/.c1-transmitter"
mkdir -p "$dir"
C1_SAMPLE="${C1_SAMPLE:-$dir/sample}"
C1_STATE="${C1_STATE:-$dir/state}"
socat pty,raw,echo=0,link=/dev/ttyUSB0 EXEC:"mono $root/stubs/Transmitter/bin/Debug/net48/Transmitter.exe $C1_SAMPLE $C1_STATE" &
transmitter=$!
trap 'kill $transmitter 2> /dev/null || true' EXIT
sleep 1
cd "$HOME"
FONTCONFIG_FILE="$root/stubs/fonts.conf" LD_PRELOAD="$root/stubs/libptymodem.so" mono "$root/stubs/Launcher/bin/Debug/net48/Launcher.exe" "$root/src/bin/Debug/net48/C1Config310.exe"
