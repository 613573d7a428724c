#!/bin/bash
# Starts the program with the repeater stand-in on COM3. Arguments go to the program
# (/debug keeps the Debug tab). With NO_REPEATER=1 the program starts without the stand-in.
# stubs/fonts.conf gives the designer's Windows font a metric-compatible stand-in.
set -e
cd "$(dirname "$0")"
bash stubs/build.sh
cd src/bin/Debug
if [ -z "$NO_REPEATER" ]; then
  socat PTY,link=COM3,rawer EXEC:"mono ../../../stubs/RepeaterStandIn/bin/Debug/RepeaterStandIn.exe COM3 repeater.state" &
  repeater=$!
  trap 'kill $repeater 2>/dev/null' EXIT
  sleep 2
fi
FONTCONFIG_FILE=$PWD/../../../stubs/fonts.conf MONO_IOMAP=all LD_PRELOAD=$PWD/libptyshim.so mono CYMEREX.exe "$@"
