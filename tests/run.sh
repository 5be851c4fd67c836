#!/usr/bin/env bash
# Builds the program and its tests, starts the directory stand-in and a 96 DPI Xvfb, and runs the
# tests under Mono.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests -v q -nologo
stubs/directory.sh start
trap 'stubs/directory.sh stop' EXIT
xvfb-run -a -s "-screen 0 1280x1024x24 -dpi 96" mono \
  "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/BrivaRo.Tests.dll -parallel none
