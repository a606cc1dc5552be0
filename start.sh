#!/usr/bin/env bash
# Starts the program here, from its output folder. A socat pair stands for the serial cable:
# the program lists one end as /dev/ttyUSB0, and the board stand-in answers on the other.
set -euo pipefail
cd "$(dirname "$0")"
bash build.sh
stubs=$PWD/stubs/bin
export MONO_IOMAP=all LD_LIBRARY_PATH=$stubs
socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link=/tmp/board &
trap 'kill $(jobs -p) 2> /dev/null' EXIT
sleep 1
LD_PRELOAD=$stubs/libptyioctl.so mono stubs/board/bin/Debug/net48/Board.exe /tmp/board &
cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then
    LD_PRELOAD=$stubs/libptyioctl.so mono WindowsApplication1.exe
else
    xvfb-run -a -s "-screen 0 1400x800x24" env LD_PRELOAD=$stubs/libptyioctl.so mono WindowsApplication1.exe
fi
