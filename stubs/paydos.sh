#!/bin/sh
# Start glue, not part of PAYDOS. It builds PAYDOS, the bell-device stand-in (stubs/BellDevice)
# and the modem-line shim (stubs/modemlines.c), then, in a private mount namespace, puts the
# stand-in behind a pty bound over /dev/ttyS0 (the machine's own console, never opened; with no
# ttyS0 the pty's link is /dev/ttyUSB0) and starts PAYDOS.exe there. "paydos.sh test" runs the
# tests there instead; each plugs its own device. Needs root, for unshare and mount.
set -e
cd "$(dirname "$0")/.."
if [ -z "$PAYDOS_TTY" ]; then
    mkdir -p stubs/obj
    gcc -shared -fPIC -o stubs/obj/modemlines.so stubs/modemlines.c -ldl
    if [ "$1" = test ]; then dotnet build tests/PAYDOS.Tests; else dotnet build src && dotnet build stubs/BellDevice; fi
    PAYDOS_TTY=/dev/ttyS0
    [ -e /dev/ttyS0 ] || PAYDOS_TTY=/dev/ttyUSB0
    export LD_PRELOAD="$PWD/stubs/obj/modemlines.so" MONO_IOMAP=all PAYDOS_TTY
    exec unshare -m --propagation private sh "$PWD/stubs/paydos.sh" "$@"
fi
if [ "$1" = test ]; then
    cd tests/PAYDOS.Tests/bin/Debug/net48
    exec mono xunit.console.exe PAYDOS.Tests.dll
fi
link=/tmp/paydos-tty
[ "$PAYDOS_TTY" = /dev/ttyS0 ] || link=$PAYDOS_TTY
rm -f $link
socat pty,raw,echo=0,link=$link EXEC:"mono stubs/BellDevice/bin/Debug/net48/BellDevice.exe" &
while [ ! -e $link ]; do sleep 0.1; done
[ $link = "$PAYDOS_TTY" ] || mount --bind $link "$PAYDOS_TTY"
mono src/bin/Debug/net48/PAYDOS.exe || true
kill $!
