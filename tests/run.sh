#!/usr/bin/env bash
# The README's test command: builds Velox4, Tools4 and the tests, runs xunit under Xvfb and Mono,
# and ends with one line "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all MONO_HELP_VIEWER=xdg-open DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1
for p in 002_Velox4/src/Velox4.vbproj 001_Tools4/src/Tools4.vbproj tests/Velox4.Tests/Velox4.Tests.vbproj; do
  dotnet build "$p" -nologo -v q -clp:ErrorsOnly || { echo "build failed: $p"; echo "0 passed, 1 failed"; exit 1; }
done
bash 002_Velox4/setup/install.sh install >/dev/null 2>&1 || true
runner=$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
dll=tests/Velox4.Tests/bin/Debug/net48/Velox4.Tests.dll
xml=$(mktemp --suffix=.xml)
timeout 1500 xvfb-run -a mono "$runner" "$dll" -parallel none -noshadow -xml "$xml"
rc=$?
python3 - "$xml" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    r = ET.parse(sys.argv[1]).getroot()
    a = [x for x in r.iter('assembly')]
    p = sum(int(x.get('passed', 0)) for x in a); f = sum(int(x.get('failed', 0)) + int(x.get('errors', 0) or 0) for x in a)
    s = sum(int(x.get('skipped', 0)) for x in a)
    print(f"{p} passed, {f} failed" + (f", {s} skipped" if s else ""))
except Exception as e:
    print("0 passed, 1 failed")
PY
exit $rc
