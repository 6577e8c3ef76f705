#!/bin/bash
# Stand-in for the installed program's shortcut: starts SSI.exe under Mono as a user would.
# Usage (from the repo root): bash stubs/start.sh
#   Builds src/bin/Debug/net48/SSI.exe (or SSI.EXE) if it is missing, makes the back-office
#   database with obnevel-db.sh at $OBNEVEL_DB (default $HOME/ObneVel/ObneVel.mde) unless one is
#   there (the registry value is written each time), puts shelp.bat beside SSI.exe, then runs it.
#   Needs a display: under no X server, run it as  xvfb-run -s '-screen 0 1280x1024x24' bash stubs/start.sh
set -euo pipefail

repo=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
bin="$repo/src/bin/Debug/net48"

if [ -z "${DISPLAY:-}" ]; then
    echo "start.sh: a display is needed (DISPLAY is not set); run it under one, e.g. xvfb-run -s '-screen 0 1280x1024x24' bash stubs/start.sh" >&2
    exit 1
fi

# The program file is SSI.exe or SSI.EXE depending on the project's settings; the newer one wins.
find_exe() {
    local name found=""
    for name in SSI.EXE SSI.exe; do
        if [ -f "$bin/$name" ] && { [ -z "$found" ] || [ "$bin/$name" -nt "$bin/$found" ]; }; then found=$name; fi
    done
    [ -n "$found" ] && echo "$found"
}

if ! exe=$(find_exe); then
    echo "start.sh: building SSI.exe"
    dotnet build "$repo/src/EvleVia.vbproj"
    exe=$(find_exe) || { echo "start.sh: the build made no SSI.exe in $bin" >&2; exit 1; }
fi

bash "$repo/stubs/obnevel-db.sh" "${OBNEVEL_DB:-$HOME/ObneVel/ObneVel.mde}"

cp "$repo/stubs/shelp.bat" "$bin/shelp.bat"
chmod +x "$bin/shelp.bat"

cd "$bin"
LANG=en_AU.UTF-8 MONO_IOMAP=all exec mono "$exe"
