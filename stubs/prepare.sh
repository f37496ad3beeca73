#!/bin/bash
# Builds the Windows DLLs' stand-in (stubs/winapi.c) into stubs/bin/libwinapi.so and maps kernel32,
# user32 and wininet onto it (dllmap) in the WindowsApplication1.exe.config beside each exe named,
# keeping what the build wrote there.
set -e
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$here/bin"
gcc -shared -fPIC -O2 -Wall -o "$here/bin/libwinapi.so" "$here/winapi.c"
for exe in "$@"; do
    config="$exe.config"
    [ -f "$config" ] || printf '<configuration>\n</configuration>\n' > "$config"
    maps=""
    for dll in kernel32.dll user32.dll wininet wininet.dll; do
        maps="$maps  <dllmap dll=\"$dll\" target=\"$here/bin/libwinapi.so\" />\n"
    done
    sed -i -e '/<dllmap /d' -e "s#</configuration>#$maps</configuration>#" "$config"
done
