#!/bin/bash
# Builds the program and its tests, then runs them with Mono under Xvfb, the stand-in for
# Windows folders preloaded (stubs/).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build VALVOTRO.Tests.vbproj -nologo -v q -clp:ErrorsOnly
out=bin/Debug/net48
gcc -shared -fPIC -o "$out/winfolders.so" ../stubs/winfolders.c -ldl -lpthread
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
cd "$out"
rm -f resultats.xml
set +e
LD_PRELOAD="$PWD/winfolders.so" timeout 1200 xvfb-run -a mono "$runner" VALVOTRO.Tests.dll -noshadow -noappdomain -xml resultats.xml
rc=$?
set -e
python3 - <<'PY' || true
import xml.etree.ElementTree as E
a = E.parse("resultats.xml").getroot().find("assembly")
print(f"{int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {a.get('skipped')} skipped")
PY
exit $rc
