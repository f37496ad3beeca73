#!/bin/bash
# Starts Histogram under Mono with the stand-ins for what Windows and the web give it (see
# stubs/services.sh): builds the program and the stand-ins, starts the web, FTP and mail servers on
# loopback, and runs the program in the working folder given (default: the current folder), where it
# keeps its files. The stand-ins' data (FTP folder, mail log) go to the working folder's standins/.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
work=$(cd "${1:-.}" && pwd)
dotnet build "$root/src/WindowsApplication1.vbproj" -nologo -v q
exe="$root/src/bin/Debug/net48/WindowsApplication1.exe"
bash "$root/stubs/prepare.sh" "$exe"
source "$root/stubs/services.sh" "$work/standins"
cd "$work"
mono "$exe"
