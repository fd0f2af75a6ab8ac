#!/usr/bin/env bash
# Builds the program and starts it under Mono in the stand-in Windows host (stubs/host-env.sh),
# in a new run folder, run/start; in Xvfb when there is no display.
set -e
top=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$top"/src/UltimateWindowsTweaker5.vbproj -v q -nologo
source "$top"/stubs/host-env.sh "$top"/run/start
exe="$top"/src/bin/Debug/net48/UltimateWindowsTweaker5.exe
if [ -n "${DISPLAY:-}" ]; then
  HOME="$UWT_HOME" exec mono "$exe" "$@"
else
  HOME="$UWT_HOME" exec xvfb-run -a -s "-screen 0 1280x900x24" mono "$exe" "$@"
fi
