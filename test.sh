#!/usr/bin/env bash
# Builds every part (Release) and runs every test project under Mono.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build Backend.sln -c Release -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
for tests in */tests/bin/Release/net48/*.Tests.dll; do
  mono "$runner" "$tests"
done
