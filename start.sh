#!/usr/bin/env bash
# Starts the program from a checkout: builds it, starts the stand-ins from stubs/ and opens the
# main window, under Xvfb where there is no screen. Arguments as the program takes them: none,
# an invoice number, or an invoice number and a data folder.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build -nologo -v q src/OnlineSzamla.vbproj
bash stubs/start-stubs.sh
trap 'kill $(cat stubs/pids) 2>/dev/null' EXIT
if [ -n "${DISPLAY:-}" ]; then
  mono src/bin/Debug/net48/OnlineSzamla.exe "$@"
else
  xvfb-run -a mono src/bin/Debug/net48/OnlineSzamla.exe "$@"
fi
