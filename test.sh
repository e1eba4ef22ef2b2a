#!/usr/bin/env bash
# Builds every part (ElectricSizing.sln) and runs the tests under Mono, with an Xvfb display when none is set.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build ElectricSizing.sln -c Release -nologo -v q
tests=tests/ElectricSizing.Tests/bin/Release/net48/ElectricSizing.Tests.dll
runner="$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all
# The tests get a per-user folder of their own, holding a fresh copy of the storage database where dbComp looks.
export XDG_CONFIG_HOME="$(mktemp -d)"
mkdir -p "$XDG_CONFIG_HOME/Fenlenex"
cp "$(dirname "$tests")/Electric.Storage.4.12.2.mdb" "$XDG_CONFIG_HOME/Fenlenex/"
results="$XDG_CONFIG_HOME/results.xml"
run=(mono "$runner" "$tests" -noappdomain -parallel none -xml "$results")
[ -n "${DISPLAY:-}" ] || run=(xvfb-run -a -s "-screen 0 1280x1024x24" "${run[@]}")
status=0
"${run[@]}" || status=$?
python3 - "$results" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"tests: {a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {a.get('skipped')} skipped")
PY
exit $status
