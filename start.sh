#!/usr/bin/env bash
# Starts Sklad with the SQL Server stand-in over data/sklad.db, on $DISPLAY (or on Xvfb without one),
# with fonts.conf, so that the forms are drawn at their designed size.
set -euo pipefail
cd "$(dirname "$0")"
[ -f src/bin/Debug/net48/Sklad.exe ] || bash build.sh
standin=$(bash standin.sh "$PWD/data/sklad.db")
trap 'kill $standin' EXIT
export FONTCONFIG_FILE="$PWD/fonts.conf"
if [ -n "${DISPLAY:-}" ]; then
    mono src/bin/Debug/net48/Sklad.exe
else
    xvfb-run -a mono src/bin/Debug/net48/Sklad.exe
fi
