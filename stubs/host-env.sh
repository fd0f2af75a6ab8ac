# Sourced by scripts/start.sh and tests/run.sh with one argument, a run folder, which it makes
# anew: the stand-in Windows host for one run.
#   registry/   Mono's machine hives (HKLM, HKCR), copied from the seed in stubs/registry
#   home/       the user's home; its .mono/registry/CurrentUser is HKCU, from the same seed
#   drive/      the system drive (%SystemDrive%, %windir% = drive/Windows), from stubs/drive
#   host.log    what the program asked Windows to start (stubs/host/record)
here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
UWT_RUN=$(mkdir -p "$1" && cd "$1" && pwd)
rm -rf "$UWT_RUN"/registry "$UWT_RUN"/home "$UWT_RUN"/drive "$UWT_RUN"/host.log
mkdir -p "$UWT_RUN"/registry "$UWT_RUN"/home/.mono/registry
cp -r "$here"/registry/LocalMachine "$here"/registry/ClassesRoot "$UWT_RUN"/registry/
cp -r "$here"/registry/CurrentUser "$UWT_RUN"/home/.mono/registry/
cp -r "$here"/drive "$UWT_RUN"/drive
mkdir -p "$UWT_RUN"/drive/ProgramData
# The assessments' age is their order by name (their date), as WinSAT leaves them.
i=0
for f in "$UWT_RUN"/drive/Windows/Performance/WinSAT/DataStore/*; do
  [ -e "$f" ] && touch -d "@$((1700000000 + i * 86400))" "$f" && i=$((i + 1))
done
touch "$UWT_RUN"/host.log
export UWT_RUN UWT_HOME="$UWT_RUN"/home UWT_HOST_LOG="$UWT_RUN"/host.log
export MONO_REGISTRY_PATH="$UWT_RUN"/registry MONO_IOMAP=all
export SystemDrive="$UWT_RUN"/drive windir="$UWT_RUN"/drive/Windows
export PATH="$here"/host/bin:$PATH
