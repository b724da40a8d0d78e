#!/usr/bin/env bash
# Builds and starts SK5122 under Mono, on Xvfb where no display is set.
set -e
cd "$(dirname "$0")"
export FONTCONFIG_FILE="$PWD/fonts.conf"
dotnet build src/SK5122.vbproj -nologo -v q
cd src/bin/Debug/net48
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono SK5122.exe
fi
exec mono SK5122.exe
