#!/usr/bin/env bash
# Builds Low Res Timer 11 and starts it under Mono (bash run.sh), or builds it and runs its
# tests (bash run.sh test), on the stand-ins of stubs/: the Windows mixer (libwinmm.so, built
# beside the program), the sound card (ALSA's null device), the "Archery Timer" font
# (fonts.conf) and, where no display is given, a desktop (Xvfb with the openbox window manager).
set -e
cd "$(dirname "$0")"
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a -s "-screen 0 1024x768x24 -nolisten tcp" bash "$0" --desktop "$@"
fi
if [ "${1:-}" = --desktop ]; then
  shift
  openbox >/dev/null 2>&1 &
  sleep 1
fi
export ALSA_CONFIG_PATH="/usr/share/alsa/alsa.conf:$PWD/stubs/asound.conf"
export FONTCONFIG_FILE="$PWD/stubs/fonts.conf"
# Mono's X input method can crash in Xutf8LookupString on a key press; typing works without it.
export MONO_WINFORMS_XIM_STYLE=disabled
project=src
[ "${1:-}" = test ] && project=tests
dotnet build "$project"
gcc -shared -fPIC -o "$project/bin/Debug/net48/libwinmm.so" stubs/winmm.c
if [ "$project" = tests ]; then
  # The tests keep the settings that they save in a folder of their own.
  settings=$(mktemp -d)
  XDG_CONFIG_HOME="$settings" XDG_DATA_HOME="$settings" dotnet test tests --no-build
else
  mono src/bin/Debug/net48/LowResTimer11.exe
fi
