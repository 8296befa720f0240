#!/bin/bash
# Builds the program and its tests, and runs the tests under mono in a virtual display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/IxraTor.Tests.vbproj -nologo -v q
cd tests/bin/Debug/net48
MONO_IOMAP=all xvfb-run -a mono xunit.console.exe IxraTor.Tests.dll -noappdomain -parallel none
