#!/usr/bin/env bash
# Starts Electric Sizing under Mono: builds it when it is not built yet, puts the per-user storage database where
# the program looks for it (the ApplicationData folder, ~/.config under Mono) when it is not there, then runs it,
# with an Xvfb display when DISPLAY is not set. Arguments (a job file to open) are passed on.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
bin="$here/ElectricSizing/src/bin/Release/net48"
if [ ! -f "$bin/ElectricSizing.exe" ]; then
  dotnet build "$here/ElectricSizing/src/ElectricSizing.vbproj" -c Release -nologo -v q
fi
store="${XDG_CONFIG_HOME:-$HOME/.config}/Fenlenex"
if [ ! -f "$store/Electric.Storage.4.12.2.mdb" ]; then
  mkdir -p "$store"
  cp "$bin/Electric.Storage.4.12.2.mdb" "$store/"
fi
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  exec mono "$bin/ElectricSizing.exe" "$@"
else
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$bin/ElectricSizing.exe" "$@"
fi
