#!/usr/bin/env bash
# Builds and starts MemoPad under Mono, passing its arguments on. Starts the licence-server stand-in,
# and a virtual display when there is no DISPLAY.
set -euo pipefail
cd "$(dirname "${BASH_SOURCE[0]}")/.."
dotnet build MemoPad/src/MemoPad.vbproj -v q -nologo >/dev/null
bash stubs/licence-server/start.sh >/dev/null
export MONO_IOMAP=all
cd MemoPad/src/bin/Debug
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a mono MemoPad.exe "$@"
fi
exec mono MemoPad.exe "$@"
