#!/bin/bash
# Starts Histogram under Mono with the stand-ins for what Windows gives it: builds the program,
# maps the Windows DLLs onto stubs/winapi.c, and runs it in the working folder given (default: the
# current folder), where it keeps its files.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
work=$(cd "${1:-.}" && pwd)
dotnet build "$root/src/WindowsApplication1.vbproj" -nologo -v q
exe="$root/src/bin/Debug/net48/WindowsApplication1.exe"
bash "$root/stubs/prepare.sh" "$exe"
cd "$work"
MONO_IOMAP=all exec mono "$exe"
