#!/bin/bash
# Builds the program and its tests, then runs them under Mono with a virtual display.
set -e
cd "$(dirname "$0")"
dotnet build SistemaTiempos.Tests.vbproj -v q -nologo
export MONO_IOMAP=all LANG=es_CR.UTF-8
salida=$(mktemp)
set +e
xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe \
    bin/Debug/net48/SistemaTiempos.Tests.dll -noappdomain -parallel none "$@" | tee "$salida"
codigo=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$salida" |
    while read total errores fallidas omitidas; do
        echo "$((total - errores - fallidas - omitidas)) passed, $((errores + fallidas)) failed"
    done
exit $codigo
