#!/usr/bin/env bash
# Builds everything and runs every test under a virtual display, with the licence-server stand-in up.
set -euo pipefail
cd "$(dirname "${BASH_SOURCE[0]}")/.."
bash stubs/licence-server/start.sh
export MONO_IOMAP=all
xvfb-run -a dotnet test MemoPad.sln "$@"
