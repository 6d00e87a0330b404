#!/usr/bin/env bash
# Starts the stand-in servers on loopback and runs each library's example against them.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
[ "${1:-}" = "--no-build" ] || dotnet build Backend.sln -c Release -nologo -v q
bin=bin/Release/net48
pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
licence_port=${LICENCE_PORT:-47110}
mono stubs/LicenseServer/$bin/LicenseServer.exe "$licence_port" & pids+=($!)
sleep 1
echo "== 002 ZENDEVEX.CLASSES"; mono 002_ZENDEVEXCLASSES/example/$bin/Example.exe "$licence_port"
echo "== 003 ZENDEVEX.COM.ELO"; mono 003_ZENDEVEXCOMELO/example/$bin/Example.exe
