#!/usr/bin/env bash
# Builds the program and its tests, runs the tests under Mono (on a virtual display when there
# is none), and closes with a line "N passed, N failed".
set -o pipefail
cd "$(dirname "$0")/.."
dotnet build tests/AlreRia.Tests/AlreRia.Tests.vbproj -nologo -v q || exit 1
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net452/xunit.console.exe)
out=$(mktemp)
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" \
  mono "$runner" tests/AlreRia.Tests/bin/Debug/net48/AlreRia.Tests.dll -noshadow -parallel none -xml "$out" | cat
status=$?
python3 - "$out" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors') or 0)} failed")
PY
exit $status
