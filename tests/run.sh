#!/bin/bash
# Builds the game and its tests, then runs the tests under Mono on a virtual display.
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests -c Release -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
xvfb-run -a env MONO_IOMAP=all mono "$runner" tests/bin/Release/net48/GreatCombatVB01.Tests.dll -parallel none -noshadow
