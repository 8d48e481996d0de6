#!/bin/bash
# Builds everything in the build and runs the tests under Mono.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build all.sln -c Release -nologo -v q -clp:ErrorsOnly
mono tests/bin/Release/net48/Tests.exe "$@"
