#!/bin/bash
# Builds the program and its tests, and runs the tests under mono in a virtual display.
set -uo pipefail
cd "$(dirname "$0")"
dotnet build tests/IxraTor.Tests.vbproj -nologo -v q || exit 1
cd tests/bin/Debug/net48
MONO_IOMAP=all xvfb-run -a mono xunit.console.exe IxraTor.Tests.dll -noappdomain -parallel none | tee test-output.txt
rc=${PIPESTATUS[0]}
# The runner's summary ("Total: N, Errors: E, Failed: F, Skipped: S") as a plain closing line.
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' test-output.txt |
  awk '{print $1-$2-$3-$4 " passed, " $2+$3 " failed, " $4 " skipped"}'
exit $rc
