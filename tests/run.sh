#!/bin/bash
# The README's test command: builds the program and its tests, then runs the tests under Mono in a virtual screen.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/briroLix.Tests -nologo -v q
export MONO_IOMAP=all
timeout 2400 xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe \
  tests/briroLix.Tests/bin/Debug/net48/briroLix.Tests.dll -noshadow -parallel none
