#!/usr/bin/env bash
# Builds the program and its tests, runs them under Mono and Xvfb, and prints "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")"
dotnet build GoldMyMemory.Tests.vbproj -nologo -v q || exit 1
runner=$(ls ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
rm -f TestResult.xml
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" bin/Debug/net48/GoldMyMemory.Tests.dll --noheader "$@"
code=$?
[ -f TestResult.xml ] || { echo "0 passed, 1 failed"; exit 1; }
passed=$(grep -o -m1 'passed="[0-9]*"' TestResult.xml | grep -o '[0-9]*')
failed=$(grep -o -m1 'failed="[0-9]*"' TestResult.xml | grep -o '[0-9]*')
echo "$passed passed, $failed failed"
[ "$code" -eq 0 ] && [ "$failed" -eq 0 ] && [ "$passed" -gt 0 ]
