#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests with the xunit console runner under Mono and Xvfb.
set -eo pipefail
cd "$(dirname "$0")"
dotnet build tests/ArchCartDermo.Tests.vbproj -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
mkdir -p tests/results
rm -f tests/results/results.xml
set +e
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/Debug/net48/ArchCartDermo.Tests.dll -noshadow -parallel none -xml "$PWD/tests/results/results.xml" "$@" | tee tests/results/output.txt
rc=${PIPESTATUS[0]}
set -e
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse("tests/results/results.xml").getroot().find("assembly")
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {a.get('skipped')} skipped")
PY
exit $rc
