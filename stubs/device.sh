#!/usr/bin/env bash
# Starts a stand-in for the SMC60 stepper-motor controller (stubs/Simulator, not the real device)
# on a pseudo-terminal pair made by socat, and leaves it running:
#   /tmp/ttySMC60          the program's end: the port name to put in the program's config
#   /tmp/ttySMC60-device   the simulator's end
# Mono's SerialPort.Open fails on a pty unless the small library built from stubs/ptyserial.c is
# preloaded. This script builds it at a fixed path, and the program needs it too:
#   LD_PRELOAD=/tmp/ptyserial.so mono WindowsApplication1.exe
# (the script exports nothing; set LD_PRELOAD only on the command that starts the program).
#
# Usage: bash stubs/device.sh         build, then start; when already running, restart cleanly
#        bash stubs/device.sh stop    stop the socat and simulator processes it started
# Needs socat, gcc, mono and the dotnet SDK. Build output, pid files and logs go to
# /tmp/smc60-sim/ (simulator.log lists every request and reply).
set -euo pipefail

HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
PRELOAD=/tmp/ptyserial.so
HOST_PORT=/tmp/ttySMC60
DEVICE_PORT=/tmp/ttySMC60-device
WORK=/tmp/smc60-sim

# Kills the process in pid file $1 if it is still the one started here (its command line
# contains $2), then waits for it to end.
stop_one() {
    local pidfile=$1 pattern=$2 pid cmdline
    [ -f "$pidfile" ] || return 0
    pid=$(cat "$pidfile")
    cmdline=$(tr '\0' ' ' < "/proc/$pid/cmdline" 2>/dev/null || true)
    if [ -n "$pid" ] && [[ $cmdline == *"$pattern"* ]]; then
        kill "$pid" 2>/dev/null || true
        for _ in $(seq 50); do
            kill -0 "$pid" 2>/dev/null || break
            sleep 0.1
        done
        kill -9 "$pid" 2>/dev/null || true
    fi
    rm -f "$pidfile"
}

stop_all() {
    stop_one "$WORK/simulator.pid" Simulator.exe
    stop_one "$WORK/socat.pid" "$DEVICE_PORT"
    rm -f "$HOST_PORT" "$DEVICE_PORT"
}

if [ "${1:-}" = stop ]; then
    stop_all
    echo "SMC60 stand-in stopped"
    exit 0
fi

for tool in socat gcc mono dotnet; do
    command -v "$tool" >/dev/null || { echo "device.sh: $tool is not installed" >&2; exit 1; }
done

stop_all
mkdir -p "$WORK"

# The preload library: built next to its final path, then moved into place.
gcc -shared -fPIC -O2 -o "$PRELOAD.tmp" "$HERE/ptyserial.c" -ldl
mv -f "$PRELOAD.tmp" "$PRELOAD"

# The simulator, built outside the work tree so that no bin/ or obj/ appears in stubs/.
if ! dotnet build "$HERE/Simulator/Simulator.vbproj" -nologo -v q -o "$WORK/bin" \
        -p:BaseIntermediateOutputPath="$WORK/obj/" > "$WORK/build.log" 2>&1; then
    cat "$WORK/build.log" >&2
    echo "device.sh: the simulator did not build" >&2
    exit 1
fi

# setsid and the redirections let both processes outlive this script and its caller's pipes.
setsid socat pty,raw,echo=0,link="$HOST_PORT" pty,raw,echo=0,link="$DEVICE_PORT" \
    < /dev/null > "$WORK/socat.log" 2>&1 &
echo $! > "$WORK/socat.pid"
for _ in $(seq 50); do
    [ -e "$HOST_PORT" ] && [ -e "$DEVICE_PORT" ] && break
    sleep 0.1
done
if ! [ -e "$HOST_PORT" ] || ! [ -e "$DEVICE_PORT" ]; then
    cat "$WORK/socat.log" >&2
    stop_all
    echo "device.sh: socat made no pty pair" >&2
    exit 1
fi

LD_PRELOAD="$PRELOAD" setsid mono "$WORK/bin/Simulator.exe" "$DEVICE_PORT" \
    < /dev/null > "$WORK/simulator.log" 2>&1 &
echo $! > "$WORK/simulator.pid"
for _ in $(seq 200); do
    grep -q '^ready' "$WORK/simulator.log" 2>/dev/null && break
    kill -0 "$(cat "$WORK/simulator.pid")" 2>/dev/null || break
    sleep 0.1
done
if ! grep -q '^ready' "$WORK/simulator.log" 2>/dev/null; then
    cat "$WORK/simulator.log" >&2
    stop_all
    echo "device.sh: the simulator did not start" >&2
    exit 1
fi

echo "SMC60 stand-in ready on $HOST_PORT; start the program with LD_PRELOAD=$PRELOAD"
