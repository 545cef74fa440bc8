#!/usr/bin/env bash
# Runs the INIControl example: writes, reads, deletes and backs up an INI file, printing each result.
set -euo pipefail
cd "$(dirname "${BASH_SOURCE[0]}")/.."
dotnet build examples/INIExample/INIExample.vbproj -v q -nologo >/dev/null
mono examples/INIExample/bin/Debug/INIExample.exe
