#!/usr/bin/env bash
# Builds every project, then runs both test assemblies with xunit's console runner under Mono,
# on a virtual display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build FPM2.slnx
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
for tests in FPM2_Search_Sample.Tests FPM2.Tests; do
  xvfb-run -a mono "$runner" "tests/$tests/bin/Debug/net48/$tests.dll" -parallel none
done
