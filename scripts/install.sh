#!/usr/bin/env bash
# Installs what a new machine lacks to build, run and test MemoPad: Mono (runs the net48 builds and
# Windows Forms), Xvfb (a display), MariaDB (the licence-server stand-in), gcc (the kernel32 stand-in),
# xdotool (the start tests click MemoPad's windows) and xdg-utils (xdg-open hands web addresses to the browser).
set -euo pipefail
need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v Xvfb >/dev/null || need+=(xvfb xauth)
command -v mariadbd >/dev/null || need+=(mariadb-server mariadb-client)
command -v gcc >/dev/null || need+=(gcc)
command -v xdotool >/dev/null || need+=(xdotool)
command -v xdg-open >/dev/null || need+=(xdg-utils)
if [ ${#need[@]} -gt 0 ]; then
  export DEBIAN_FRONTEND=noninteractive
  apt-get update -q
  apt-get install -y -q --no-install-recommends "${need[@]}"
fi
