#!/bin/bash
# Builds the program and the tests, builds and starts the stand-ins (stubs/), and runs the tests under
# Mono and Xvfb with a HOME and a working folder of their own.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$root/tests/Tests.vbproj" -nologo -v q
out="$root/tests/bin/Debug/net48"
bash "$root/stubs/prepare.sh" "$out/WindowsApplication1.exe" "$out/Tests.dll"
runner=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
work=$(mktemp -d)
source "$root/stubs/services.sh" "$work/standins"
cd "$work"
set +e
HOME="$work" xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" "$out/Tests.dll" -noshadow -parallel none -xml "$work/results.xml" "$@"
status=$?
set -e
python3 - "$work/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"{a.get('passed')} passed, {a.get('failed')} failed, {a.get('skipped')} skipped")
PY
exit $status
