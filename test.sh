#!/usr/bin/env bash
# Builds every part, then runs every test under Mono on a virtual X display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build DcamSamples.sln
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/CSharpTests/bin/Debug/net48/CSharpTests.dll tests/VBTests/bin/Debug/net48/VBTests.dll -parallel none
