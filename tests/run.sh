#!/bin/bash
# Construit le programme et les tests, puis lance les tests sous Mono (DISPLAY doit désigner un serveur X).
cd "$(dirname "$0")/.."
dotnet build tests/RKnotBuilder.Tests/RKnotBuilder.Tests.vbproj -nologo -v q || exit 1
cd tests/RKnotBuilder.Tests/bin/Debug/net48
# -verbose : chaque test écrit [FINISHED] (et [FAIL] s'il échoue) au fil de l'eau ; le bilan en est
# tiré, car Mono peut planter en déchargeant le domaine des tests après le bilan de xunit.
MONO_IOMAP=all timeout 1800 mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
    RKnotBuilder.Tests.dll -noshadow -parallel none -verbose "$@" > resultats.log 2>&1
grep -v "\[STARTING\]\|\[FINISHED\]" resultats.log
Fini=$(grep -c "\[FINISHED\]" resultats.log)
Echecs=$(grep -c "\[FAIL\]" resultats.log)
echo "Tests: $((Fini - Echecs)) passed, $Echecs failed"
grep -q "Finished: *RKnotBuilder.Tests" resultats.log && [ "$Echecs" = 0 ] && [ "$Fini" -gt 0 ]
