#!/bin/bash
# Builds the program and its tests and runs the tests under Mono on a virtual display.
set -o pipefail
cd "$(dirname "$0")"
dotnet build tests/HAUS6Test.Tests.vbproj -nologo -v q || exit 1
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* tests/bin/Debug/net48/
RUNNER=tests/bin/Debug/net48/xunit.console.exe
LOG=$(mktemp)
export LANG=de_DE.UTF-8 MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$RUNNER" tests/bin/Debug/net48/HAUS6Test.Tests.dll -parallel none -noappdomain "$@" | tee "$LOG"
rc=$?
awk '/^=== TEST EXECUTION SUMMARY ===/{s=1} s && /Total:/{gsub(",","");for(i=1;i<=NF;i++){if($i=="Total:")t=$(i+1);if($i=="Failed:")f=$(i+1);if($i=="Errors:")e=$(i+1)}} END{if(t=="")t=0;print (t-f-e) " passed, " (f+e) " failed"}' "$LOG"
exit $rc
