#!/bin/bash
# Start command: builds the program, brings up the stand-ins (scripts/setup.sh) and runs it
# under Mono. WINROOT (the folder standing for the drives) and LABROOT (the lab server's files)
# default to folders under ~/.calbevo.
TOP=$(cd "$(dirname "$0")/.." && pwd)
WINROOT=${WINROOT:-$HOME/.calbevo/drives}
LABROOT=${LABROOT:-$HOME/.calbevo/lab}
dotnet build "$TOP/src/calbevo.vbproj" -c Release -nologo -v q || exit 1
. "$TOP/scripts/setup.sh"
cd "$WINROOT" && LD_PRELOAD="$TOP/build/winpath.so" exec mono "$TOP/src/bin/Release/net48/calbevo.exe" "$@"
