#!/usr/bin/env bash
# Builds the program, its tests, the board stand-in and the native stand-ins in stubs/bin.
set -euo pipefail
cd "$(dirname "$0")"
mkdir -p stubs/bin
gcc -Wall -shared -fPIC -O2 -o stubs/bin/libptyioctl.so stubs/ptyioctl.c -ldl
gcc -Wall -shared -fPIC -O2 -o stubs/bin/libwinmm.so stubs/winmm.c
dotnet build tests/WindowsApplication1.Tests.vbproj
dotnet build stubs/board/Board.vbproj
