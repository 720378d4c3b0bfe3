#!/usr/bin/env bash
# Builds the tests and runs them under Xvfb with the stand-ins from stubs/: the controller
# simulator (device.sh), the cups-pdf printer (printer.sh) and the logging opener (opener/).
set -euo pipefail
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
bash "$ROOT/stubs/device.sh" > /dev/null
sh "$ROOT/stubs/printer.sh" > /dev/null 2>&1
dotnet build "$ROOT/tests/Tests.vbproj" -nologo -v q
RUNNER="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
cd "$ROOT/tests/bin/Debug/net48"
status=0
# A dialog that a failed test leaves open keeps Mono from exiting: the run ends after 15 minutes.
PATH="$ROOT/stubs/opener:$PATH" MONO_IOMAP=all timeout -k 10 900 xvfb-run -a -s "-screen 0 1280x1024x24" \
    env LD_PRELOAD=/tmp/ptyserial.so mono "$RUNNER" Tests.dll -parallel none -noshadow || status=$?
bash "$ROOT/stubs/device.sh" stop > /dev/null
exit $status
