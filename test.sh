#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/ACER3.Tests/ACER3.Tests.vbproj -c Release -v q -nologo
RUNNER="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
LANG=ja_JP.UTF-8 MONO_IOMAP=all xvfb-run -a mono "$RUNNER" tests/ACER3.Tests/bin/Release/net48/ACER3.Tests.dll -noappdomain
