#!/usr/bin/env bash
# Starts the program: local PostgreSQL with its databases (made from the shipped SQL when missing), then slnAppSala under Mono.
# Needs a display; without one it runs on Xvfb (xvfb-run). Amounts show in the Spanish (Paraguay) format.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/scripts/db.sh"
[ -f "$root/slnAppSala/bin/Debug/net48/slnAppSala.exe" ] || dotnet build "$root/slnAppSala.slnx" -nologo -v q
cd "$root/slnAppSala/bin/Debug/net48"
export LANG=es_PY.UTF-8 MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then exec mono slnAppSala.exe; else exec xvfb-run -a -s '-screen 0 1280x1024x24' mono slnAppSala.exe; fi
