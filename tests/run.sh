#!/usr/bin/env bash
# Builds the program, the stand-in's modem-line library and the tests, sets up the PDF
# printer, then runs every test under Mono on a virtual display. A test stuck on a dialog
# fails by its own timeout; the whole run is bounded too.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
cd "$root"
gcc -shared -fPIC -o stubs/libttyshim.so stubs/ttyshim.c -ldl
dotnet build tests/SYRIREN.Tests/SYRIREN.Tests.vbproj -nologo -v q
bash printer.sh
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
export MONO_IOMAP=all SYRIREN_ROOT="$root"
xvfb-run -a -s "-screen 0 1280x1024x24" timeout 1800 \
    env LD_PRELOAD="$root/stubs/libttyshim.so" \
    mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/SYRIREN.Tests/bin/Debug/net48/SYRIREN.Tests.dll -parallel none
