#!/usr/bin/env bash
# Baut src/ und tests/ und führt alle Tests unter Mono aus (startet Xvfb, wenn DISPLAY fehlt).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/miraTra.Tests.vbproj -nologo -v q
out=tests/bin/Debug/net48
# Der Runner liegt neben den Testdateien, damit Application.StartupPath die mitgelieferten Dateien findet
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* "$out"/
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  xvfb=$!
  trap 'kill $xvfb' EXIT
  export DISPLAY=:97
  sleep 1
  # Ein Infobereich, damit das Symbol im Infobereich wirklich erscheint (Beenden über sein Menü)
  trayer >/dev/null 2>&1 &
  sleep 1
fi
export MONO_IOMAP=all
export HOME=$(mktemp -d)
export PATH="$PWD/stubs/bin:$PATH"
timeout 900 mono "$out/xunit.console.exe" "$out/miraTra.Tests.dll" -parallel none "$@"
