#!/bin/bash
# Stand-in for the installed program's shortcut: starts SSI.EXE under Mono as a user would.
# Usage (from the repo root): bash stubs/start.sh
#   Builds src/bin/Debug/net48/SSI.EXE if it is missing, makes the back-office
#   database with obnevel-db.sh at $OBNEVEL_DB (default $HOME/ObneVel/ObneVel.mde) unless one is
#   there (the registry value is written each time), puts shelp.bat beside SSI.EXE, then runs it.
#   Needs a display: under no X server, run it as  xvfb-run -s '-screen 0 1280x1024x24' bash stubs/start.sh
set -euo pipefail

repo=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
bin="$repo/src/bin/Debug/net48"

if [ -z "${DISPLAY:-}" ]; then
    echo "start.sh: a display is needed (DISPLAY is not set); run it under one, e.g. xvfb-run -s '-screen 0 1280x1024x24' bash stubs/start.sh" >&2
    exit 1
fi

if [ ! -f "$bin/SSI.EXE" ]; then
    echo "start.sh: building SSI.EXE"
    dotnet build "$repo/src/EvleVia.vbproj"
fi

bash "$repo/stubs/obnevel-db.sh" "${OBNEVEL_DB:-$HOME/ObneVel/ObneVel.mde}"

cp "$repo/stubs/shelp.bat" "$bin/shelp.bat"
chmod +x "$bin/shelp.bat"

cd "$bin"
LANG=en_AU.UTF-8 MONO_IOMAP=all exec mono SSI.EXE
