#!/usr/bin/env bash
# Builds the program and starts it on the current X display with its stand-ins from stubs/:
# the controller simulator on /tmp/ttySMC60 (device.sh), the cups-pdf printer (printer.sh) and
# the opener that logs to /tmp/opener.log (opener/).
set -euo pipefail
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
bash "$ROOT/stubs/device.sh"
sh "$ROOT/stubs/printer.sh"
dotnet build "$ROOT/src/WindowsApplication1.vbproj" -nologo -v q
cd "$ROOT/src/bin/Debug/net48"
PATH="$ROOT/stubs/opener:$PATH" MONO_IOMAP=all LD_PRELOAD=/tmp/ptyserial.so exec mono WindowsApplication1.exe
