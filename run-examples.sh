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
index_port=${INDEX_PORT:-47120}
mono stubs/LicenseServer/$bin/LicenseServer.exe "$licence_port" & pids+=($!)
mono stubs/IndexServer/$bin/IndexServer.exe "$index_port" & pids+=($!)
wait_port() { for _ in $(seq 100); do (echo > "/dev/tcp/127.0.0.1/$1") 2>/dev/null && return; sleep 0.2; done; echo "nothing listens on $1" >&2; exit 1; }
wait_port "$licence_port"; wait_port "$index_port"
echo "== 002 ZENDEVEX.CLASSES"; mono 002_ZENDEVEXCLASSES/example/$bin/Example.exe "$licence_port"
echo "== 003 ZENDEVEX.COM.ELO"; mono 003_ZENDEVEXCOMELO/example/$bin/Example.exe
echo "== 004 JalteTia.IndexServer"; mono 004_JalteTiaIndexServer/example/$bin/Example.exe "http://127.0.0.1:$index_port/ix/ix"
