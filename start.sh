#!/usr/bin/env bash
# Starts MobileAdmin: MariaDB first (db/ loaded when the database is missing), then the program
# under mono on the user's display, or under xvfb-run where there is none. Arguments go to the program.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
bash db/load.sh
[ -e src/bin/Release/net48/MobileAdmin.exe ] || dotnet build MobileAdmin.sln -c Release -nologo -v quiet
cd src/bin/Release/net48
if [ -n "${DISPLAY:-}" ]; then exec mono MobileAdmin.exe "$@"; else exec xvfb-run -a mono MobileAdmin.exe "$@"; fi
