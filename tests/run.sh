#!/usr/bin/env bash
# Builds the program, the web stand-in and the tests, and runs the tests under Mono on a virtual display.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/FireBird.Tests.vbproj -v quiet -nologo
export MONO_REGISTRY_PATH="$(mktemp -d)" MONO_IOMAP=all
xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Debug/net48/FireBird.Tests.dll -noshadow -parallel none
