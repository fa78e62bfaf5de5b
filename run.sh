#!/bin/bash
# bash run.sh test   builds GalriFen and its tests, and runs the tests under mono and Xvfb.
# bash run.sh start  builds GalriFen and opens its window in the current folder (xvfb-run without a display).
set -e
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/tests/GalriFen.Tests.vbproj" -nologo -v q
case "$1" in
  test)
    mkdir -p "$root/tests/bin/run" && cd "$root/tests/bin/run"
    xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
      "$root/tests/bin/Debug/net48/GalriFen.Tests.dll" -parallel none ;;
  start)
    if [ -n "$DISPLAY" ]; then mono "$root/src/bin/Debug/net48/GalriFen.exe"
    else xvfb-run -a mono "$root/src/bin/Debug/net48/GalriFen.exe"; fi ;;
  *) echo "usage: bash run.sh test|start" >&2; exit 2 ;;
esac
