#!/usr/bin/env bash
# Builds the program when its sources changed and starts it under Mono.
set -e
cd "$(dirname "$0")"
dotnet build -nologo -v q src/MSEUpdateUtility.vbproj >/dev/null
export MONO_IOMAP=all MONO_REGISTRY_PATH="${MONO_REGISTRY_PATH:-$HOME/.mono/registry}" PATH="$PATH:$PWD/stubs" ProgramFiles="$PWD/stubs"
# Windows always has the Run key; Mono's registry has it only once its folder exists.
mkdir -p "$MONO_REGISTRY_PATH/LocalMachine/software/microsoft/windows/currentversion/run"
exec mono src/bin/Debug/net48/MSEUpdateUtility.exe
