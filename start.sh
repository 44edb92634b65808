#!/usr/bin/env bash
# Starts SYRIREN here as a user would: builds it, sets up the PDF printer, starts the radio
# stand-in in ./radio (its memory stays there between runs) and runs the program in that
# folder, where it finds the radio as COM 3. Needs a display (DISPLAY).
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
cd "$root"
gcc -shared -fPIC -o stubs/libttyshim.so stubs/ttyshim.c -ldl
dotnet build src/SYRIREN.vbproj -nologo -v q
bash printer.sh
mkdir -p radio
python3 stubs/radio.py radio &
trap 'kill $!' EXIT
until [ -e radio/COM3 ]; do sleep 0.1; done
cd radio
MONO_IOMAP=all LD_PRELOAD="$root/stubs/libttyshim.so" mono "$root/src/bin/Debug/net48/SYRIREN.exe"
