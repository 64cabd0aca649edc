#!/usr/bin/env bash
# Installs what the tests need, builds them and runs them under Mono, on an Xvfb display of their
# own and with their own registry and settings folders.
set -e
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null; then
    apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb
fi
dotnet build -nologo tests/MSEUpdateUtility.Tests.vbproj
tmp=$(mktemp -d)
Xvfb -displayfd 3 -screen 0 800x600x24 3>"$tmp/display" 2>/dev/null & xvfb=$!
trap 'kill $xvfb; rm -rf "$tmp"' EXIT
while [ ! -s "$tmp/display" ]; do sleep 0.1; done
export DISPLAY=:$(cat "$tmp/display") MONO_IOMAP=all MONO_REGISTRY_PATH=$tmp/registry XDG_DATA_HOME=$tmp/data ProgramFiles=$PWD/stubs
mkdir -p "$MONO_REGISTRY_PATH/LocalMachine/software/microsoft/windows/currentversion/run"
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Debug/net48/MSEUpdateUtility.Tests.dll -parallel none
