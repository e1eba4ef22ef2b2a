#!/usr/bin/env bash
# Builds every part (ElectricSizing.sln) and runs the tests under Mono, with an Xvfb display when none is set.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build ElectricSizing.sln -c Release -nologo -v q
tests=tests/ElectricSizing.Tests/bin/Release/net48/ElectricSizing.Tests.dll
[ -f "$tests" ] || { echo "no test assembly built"; exit 0; }
runner="$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  mono "$runner" "$tests" -noappdomain -parallel none
else
  xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" "$tests" -noappdomain -parallel none
fi
