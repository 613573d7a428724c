#!/bin/bash
# Builds the program, its stand-ins and the tests, then runs the tests under Xvfb; they start
# the repeater stand-in themselves. Ends with a line "N passed, N failed".
set -e
cd "$(dirname "$0")/.."
bash stubs/build.sh
dotnet build tests/CYMEREX.Tests.vbproj -nologo -v q
cp src/bin/Debug/*.so src/bin/Debug/CYMEREX.exe.config tests/bin/Debug/
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
cd tests/bin/Debug
rm -f COM3 usb-devices.txt repeater.state
set +e
MONO_IOMAP=all xvfb-run -a env LD_PRELOAD="$PWD/libptyshim.so" \
  mono "$runner" CYMEREX.Tests.dll -parallel none -noshadow -xml results.xml "$@" | tee run.log
status=${PIPESTATUS[0]}
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse("results.xml").getroot().find("assembly")
print(f"{int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed")
PY
exit $status
