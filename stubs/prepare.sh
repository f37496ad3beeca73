#!/bin/bash
# Builds the stand-ins into stubs/bin: the Windows DLLs' (stubs/winapi.c) as libwinapi.so, mapped
# onto kernel32, user32 and wininet (dllmap) in the WindowsApplication1.exe.config beside each exe
# named, keeping what the build wrote there; and StandIns.exe (stubs/StandIns.vb) with its copies
# ftp.exe, ftp and shutdown.exe.
set -e
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$here/bin"
gcc -shared -fPIC -O2 -Wall -o "$here/bin/libwinapi.so" "$here/winapi.c"
dotnet build "$here/StandIns.vbproj" -nologo -v q -o "$here/bin" | grep -E "error|Warn" || true
for name in ftp.exe ftp shutdown.exe; do
    cp "$here/bin/StandIns.exe" "$here/bin/$name"
    chmod +x "$here/bin/$name"
done
for exe in "$@"; do
    config="$exe.config"
    [ -f "$config" ] || printf '<configuration>\n</configuration>\n' > "$config"
    maps=""
    for dll in kernel32.dll user32.dll wininet wininet.dll; do
        maps="$maps  <dllmap dll=\"$dll\" target=\"$here/bin/libwinapi.so\" />\n"
    done
    sed -i -e '/<dllmap /d' -e "s#</configuration>#$maps</configuration>#" "$config"
done
