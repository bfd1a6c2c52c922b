#!/usr/bin/env bash
# Starts the stand-ins, builds everything and runs the tests on a private X display.
set -e
cd "$(dirname "$0")/.."
bash stubs/start.sh
dotnet build tests/SendingMails.Tests.vbproj
xvfb-run -a -s "-screen 0 1400x1000x24" mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/SendingMails.Tests.dll
