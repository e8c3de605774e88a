#!/usr/bin/env bash
# Builds the whole suite and runs its tests (under Xvfb, with the services the tests need).
set -e
ROOT=$(cd "$(dirname "$0")/.." && pwd)
cd "$ROOT"
bash scripts/setup.sh
dotnet build Academy.sln -nologo -v q
source scripts/services.sh
export MONO_IOMAP=all
xvfb-run -a dotnet test Academy.sln --no-build -nologo
