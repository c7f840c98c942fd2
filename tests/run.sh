#!/usr/bin/env bash
# Test command: builds the program and the tests and runs them under Mono with the stand-ins of
# stubs/ and the tests' own database.
cd "$(dirname "$0")/.." || exit 1
export EVENTLOG_DIR="$PWD/tests/bin/eventlog"
source stubs/env.sh opcr_test opcr_test_remote || exit 1
dotnet test tests "$@"
