#!/bin/sh
# Builds the program and its tests, then runs the tests under Mono on a virtual X display,
# with a home folder of their own for the settings and the Startup shortcut.
set -e
cd "$(dirname "$0")"
dotnet build
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
HOME="$(mktemp -d)" MONO_IOMAP=all xvfb-run -a mono "$runner" bin/Debug/net48/stfuSoundSwitch.Tests.dll -parallel none
