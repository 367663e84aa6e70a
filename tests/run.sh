#!/usr/bin/env bash
# Builds the program and its tests, runs the tests under Mono (on a virtual display when there
# is none), and closes with a line "N passed, N failed".
set -o pipefail
cd "$(dirname "$0")/.."
dotnet build tests/AlreRia.Tests/AlreRia.Tests.vbproj -nologo -v q || exit 1
# The kernel32 stand-in lies beside the program; the tests run the program's code from their own folder.
cp src/bin/Debug/net48/libkernel32.so tests/AlreRia.Tests/bin/Debug/net48/
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net452/xunit.console.exe)
out=$(mktemp)
# The badge reader stand-in for BadgeReaderTests (COM1 link in the tests' folder, no card yet);
# its pty shim must be in the test runner's mono from the start.
reader=$(stubs/BadgeReader/start-reader.sh tests/AlreRia.Tests/bin/Debug/net48) || exit 1; eval "$reader"
trap 'kill $BADGE_READER_PIDS' EXIT
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" \
  env LD_PRELOAD="$BADGE_SHIM" mono "$runner" tests/AlreRia.Tests/bin/Debug/net48/AlreRia.Tests.dll -noshadow -parallel none -xml "$out" | cat
status=$?
python3 - "$out" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors') or 0)} failed")
PY
exit $status
