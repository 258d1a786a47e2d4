#!/bin/bash
# Construit le programme et les tests, puis lance les tests sous Mono (DISPLAY doit désigner un serveur X).
set -o pipefail
cd "$(dirname "$0")/.."
dotnet build tests/RKnotBuilder.Tests/RKnotBuilder.Tests.vbproj -nologo -v q || exit 1
cd tests/RKnotBuilder.Tests/bin/Debug/net48
MONO_IOMAP=all timeout 1800 mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
    RKnotBuilder.Tests.dll -noshadow -parallel none "$@" | tee /tmp/rknot-tests.log
rc=$?
# Ligne de synthèse : « N passed, N failed ».
awk '/Total:/ { gsub(",", ""); for (i = 1; i <= NF; i++) { if ($i == "Total:") t = $(i+1); if ($i == "Errors:") e = $(i+1); if ($i == "Failed:") f = $(i+1) } }
     END { printf "Tests: %d passed, %d failed\n", t - e - f, e + f }' /tmp/rknot-tests.log
exit $rc
