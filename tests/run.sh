#!/bin/bash
# Builds the program and its tests, then runs them under Mono with a virtual display.
set -e
cd "$(dirname "$0")"
dotnet build SistemaTiempos.Tests.vbproj -v q -nologo
export MONO_IOMAP=all LANG=es_CR.UTF-8
xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe \
    bin/Debug/net48/SistemaTiempos.Tests.dll -noappdomain -parallel none "$@"
