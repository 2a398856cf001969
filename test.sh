#!/bin/bash
# Builds the three parts and the tests, then runs the tests on the display in DISPLAY.
# The runner runs from the test output folder, where the code writes AClock.cfg and Themes\.
set -e
cd "$(dirname "$0")"
dotnet build AClock.slnx
cd tests/AClock.Tests/bin/Debug/net48
bash ../../../../../start.sh xunit.console.exe AClock.Tests.dll -parallel none
