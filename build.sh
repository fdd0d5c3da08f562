#!/usr/bin/env bash
# Builds the stand-in library, both programs and their tests, then runs the tests under Mono.
# Needs a display: run it as `xvfb-run -a bash build.sh` where there is none.
set -euo pipefail
cd "$(dirname "$0")"
mkdir -p stubs/bin
gcc -shared -fPIC -O2 -Wall -o stubs/bin/libQQSCaller.so stubs/QQSCaller.c
dotnet build tests/VB/VBTests.vbproj
dotnet build tests/CSharp/CSharpTests.csproj
runner=$(dotnet nuget locals global-packages --list | sed 's/^[^:]*: *//')xunit.runner.console/2.9.3/tools/net472/xunit.console.exe
# The tests save the C# program's settings into a folder of their own.
export MONO_REGISTRY_PATH=$PWD/stubs/registry LD_LIBRARY_PATH=$PWD/stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH} XDG_DATA_HOME=$(mktemp -d)
for tests in tests/VB/bin/Debug/net48/VBTests.dll tests/CSharp/bin/Debug/net48/CSharpTests.dll; do
  mono "$runner" "$tests" -parallel none
done
