#!/usr/bin/env bash
# Builds the program and its tests and runs the tests under Mono, on Xvfb where there is no display,
# with the serial port stand-in (stubs/ppm-board.sh) set up. Closes with "N passed, N failed".
cd "$(dirname "$0")/.." || exit 2
dotnet build tests/Tests.vbproj -nologo -v q || exit 1
eval "$(bash stubs/ppm-board.sh start)" || exit 1
trap "bash '$PWD/stubs/ppm-board.sh' stop" EXIT
display=()
[ -n "${DISPLAY:-}" ] || display=(xvfb-run -a)
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.15.2/tools/nunit3-console.exe
cd tests/bin/Debug/net48 || exit 2
rm -f TestResult.xml
MONO_IOMAP=all timeout 900 "${display[@]}" mono "$runner" Tests.dll --inprocess --workers=0 "$@"
passed=$(grep -o -m1 '<test-run [^>]*' TestResult.xml | grep -o ' passed="[0-9]*"' | grep -o '[0-9]*')
failed=$(grep -o -m1 '<test-run [^>]*' TestResult.xml | grep -o ' failed="[0-9]*"' | grep -o '[0-9]*')
echo "${passed:-0} passed, ${failed:-1} failed"
[ "${failed:-1}" = 0 ] && [ "${passed:-0}" -gt 0 ]
