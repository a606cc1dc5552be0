#!/usr/bin/env bash
# Builds everything, then runs the NUnit tests under Mono on a virtual display.
set -euo pipefail
cd "$(dirname "$0")"
bash build.sh
stubs=$PWD/stubs/bin
export MONO_IOMAP=all LD_LIBRARY_PATH=$stubs
cd tests/bin/Debug/net48
status=0
xvfb-run -a env LD_PRELOAD=$stubs/libptyioctl.so mono nunit3-console.exe WindowsApplication1.Tests.dll --inprocess --noresult | tee nunit.log || status=$?
sed -n 's/^ *Test Count: [0-9]*, Passed: \([0-9]*\), Failed: \([0-9]*\),.*/\1 passed, \2 failed/p' nunit.log
exit $status
