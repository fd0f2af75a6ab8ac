#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono against the running program
# in a fresh stand-in Windows host (stubs/host-env.sh) in run/test; in Xvfb when there is no
# display. Arguments go to dotnet test (e.g. --filter FullyQualifiedName~Favorites).
set -e
top=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$top"/tests/UltimateWindowsTweaker5.Tests.vbproj -v q -nologo
source "$top"/stubs/host-env.sh "$top"/run/test
# The program's HKCU lives under the run's home; the SDK and its packages stay where they are.
export DOTNET_CLI_HOME="$HOME" NUGET_PACKAGES="${NUGET_PACKAGES:-$HOME/.nuget/packages}"
run=(dotnet test "$top"/tests/UltimateWindowsTweaker5.Tests.vbproj --no-build -nologo "$@")
if [ -n "${DISPLAY:-}" ]; then
  HOME="$UWT_HOME" "${run[@]}"
else
  HOME="$UWT_HOME" xvfb-run -a -s "-screen 0 1280x900x24" "${run[@]}"
fi
