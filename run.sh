#!/usr/bin/env bash
# Starts RPOS as a user would here: the central server stand-in, a display when there is none,
# the build (which creates the local database RPOSDLL beside RPOS.exe when absent), then the program.
set -e
here=$(cd "$(dirname "$0")" && pwd)
bash "$here/stubs/central/start.sh"
dotnet build "$here/src/RPOS.vbproj" -nologo -v q
if [ -z "${DISPLAY:-}" ]; then
    Xvfb :99 -screen 0 1920x1080x24 >/dev/null 2>&1 &
    export DISPLAY=:99
    sleep 2
fi
cd "$here/src/bin/Debug/net48"
MONO_IOMAP=all exec mono RPOS.exe
