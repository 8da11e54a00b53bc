#!/usr/bin/env bash
# Builds everything (DalmeTix0.slnx) and runs the xunit tests under Mono and Xvfb; prints the
# plain line "N passed, N failed" and fails when a test fails.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build DalmeTix0.slnx -nologo -v quiet
out=tests/DalmeTix0.Tests/bin/Debug/net48
# The runner sits beside the tests, so Application.StartupPath is that folder, as it is the
# program's own folder when it runs.
cp -n ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/* "$out"/
rm -f "$out/results.xml"
set +e
(cd "$out" && LANG=id_ID.UTF-8 MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x800x24" mono xunit.console.exe DalmeTix0.Tests.dll ${XARGS:-} -noshadow -parallel none -xml results.xml)
code=$?
set -e
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
runs = ET.parse(sys.argv[1]).getroot().findall("assembly")
passed = sum(int(a.get("passed")) for a in runs)
failed = sum(int(a.get("failed")) + int(a.get("errors", 0)) for a in runs)
print(f"{passed} passed, {failed} failed")
PY
exit $code
