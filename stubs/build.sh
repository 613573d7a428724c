#!/bin/bash
# Builds the program, the repeater stand-in and the native stand-ins into src/bin/Debug.
set -e
cd "$(dirname "$0")/.."
dotnet build src/CYMEREX.vbproj -nologo -v q
dotnet build stubs/RepeaterStandIn/RepeaterStandIn.vbproj -nologo -v q
gcc -shared -fPIC -o src/bin/Debug/libptyshim.so stubs/native/ptyshim.c -ldl
gcc -shared -fPIC -o src/bin/Debug/libwinapi.so stubs/native/winapi.c
