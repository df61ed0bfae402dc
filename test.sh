#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono on a virtual display
# (Xvfb) with the net48 console runner of xunit.runner.console 2.9.3 (the build copies it beside the tests).
# Arguments go to the runner (-class, -method...).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/ACER3.Tests/ACER3.Tests.vbproj -c Release -v q -nologo "-clp:ErrorsOnly;NoSummary"
# Xvfb picks a free display itself and writes its number when it is ready.
dispfile=$(mktemp)
Xvfb -displayfd 1 -screen 0 1280x1024x24 -nolisten tcp > "$dispfile" 2>/dev/null &
xvfb=$!
trap 'kill $xvfb 2>/dev/null; rm -f "$dispfile"' EXIT
for i in $(seq 100); do [ -s "$dispfile" ] && break; sleep 0.1; done
cd tests/ACER3.Tests/bin/Release/net48
DISPLAY=":$(head -1 "$dispfile")" LANG=ja_JP.UTF-8 MONO_IOMAP=all mono xunit.console.exe ACER3.Tests.dll -noappdomain "$@"
