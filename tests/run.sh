#!/usr/bin/env bash
# Builds the program and its tests, runs the tests under Mono in a virtual display and prints
# "N passed, N failed" last.
set -u
cd "$(dirname "$0")"
dotnet build MyGunSafe.Tests.vbproj -c Release -nologo -v q || { echo "0 passed, 1 failed"; exit 1; }
cd bin/Release
export MONO_IOMAP=all
# A home of their own: Mono's file dialog remembers its last folder there, and hangs when that
# folder is gone.
export HOME="$PWD/home"
# A stand-in xdg-open notes the file the program opens in viewer/opened, so no viewer is left running.
mkdir -p viewer && printf '#!/bin/sh\necho "$1" > "$(dirname "$0")/opened"\n' > viewer/xdg-open && chmod +x viewer/xdg-open
export PATH="$PWD/viewer:$PATH"
xvfb-run -a -s "-screen 0 1600x1000x24" mono xunit.console.exe MyGunSafe.Tests.dll -noappdomain -parallel none 2>&1 | tee /tmp/xunit.out
total=$(grep -o 'Total: [0-9]*' /tmp/xunit.out | tail -1 | grep -o '[0-9]*')
failed=$(grep -o 'Failed: [0-9]*' /tmp/xunit.out | tail -1 | grep -o '[0-9]*')
total=${total:-0}; failed=${failed:-1}
echo "$((total - failed)) passed, $failed failed"
[ "$failed" = 0 ] && [ "$total" -gt 0 ]
