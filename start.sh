#!/bin/bash
# Prepares this host for the programs, then runs mono with the given arguments, e.g.
#   bash start.sh bin/AClock.exe
# - Mono's registry (~/.mono/registry) starts without the key
#   HKCU\Software\Microsoft\Windows\CurrentVersion\Run that every Windows profile has.
# - With no sound card, Mono's SoundPlayer spins forever: an ALSA null device takes the tick.
# - stubs/User32.c stands in for user32's GetWindowLongA/SetWindowLongA.
# - The code builds paths with backslashes: MONO_IOMAP=all lets them stand; a program started
#   by such a path (the clock's Shell of the theme editor) finds its assemblies by MONO_PATH.
set -e
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p ~/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run
[ -e ~/.asoundrc ] || [ -e /proc/asound/card0 ] || printf 'pcm.!default { type null }\n' > ~/.asoundrc
mkdir -p "$here/bin"
[ "$here/bin/libUser32.so" -nt "$here/stubs/User32.c" ] || gcc -shared -fPIC -o "$here/bin/libUser32.so" "$here/stubs/User32.c"
export LD_LIBRARY_PATH="$here/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
export MONO_IOMAP=all
export MONO_PATH="$(cd "$(dirname "$1")" && pwd)${MONO_PATH:+:$MONO_PATH}"
exec mono "$@"
