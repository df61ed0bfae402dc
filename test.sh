#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono and Xvfb with the
# net48 console runner of xunit.runner.console 2.9.3 (the build copies it beside the tests).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/ACER3.Tests/ACER3.Tests.vbproj -c Release -v q -nologo
cd tests/ACER3.Tests/bin/Release/net48
LANG=ja_JP.UTF-8 MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe ACER3.Tests.dll -noappdomain "$@"
