#!/usr/bin/env bash
# Startet miraTra unter Mono (baut vorher, wenn nötig) auf dem aktuellen DISPLAY.
set -euo pipefail
cd "$(dirname "$0")"
exe=src/bin/Debug/net48/miraTra.exe
if [ ! -f "$exe" ] || [ -n "$(find src stubs -newer "$exe" -type f -print -quit)" ]; then
  dotnet build src/miraTra.vbproj -nologo -v q
fi
export MONO_IOMAP=all
export PATH="$PWD/stubs/bin:$PATH"
exec mono "$exe" "$@"
