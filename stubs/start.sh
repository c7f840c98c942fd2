#!/usr/bin/env bash
# Start command: builds the program and runs it under Mono with the stand-ins of stubs/.
cd "$(dirname "$0")/.." || exit 1
source stubs/env.sh opcr opcr_remote || exit 1
dotnet build -nologo -v q src >/dev/null || exit 1
exec mono src/bin/Debug/net48/OPCRManager.exe "$@"
