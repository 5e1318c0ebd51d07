#!/bin/bash
# Builds the program and its tests, then runs the tests under Mono on a virtual display.
set -eo pipefail
cd "$(dirname "$0")"
dotnet build -nologo -v q BBINGO7.Tests.vbproj
cd bin/Debug
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe BBINGO7.Tests.dll -noshadow -parallel none "$@"
