#!/usr/bin/env bash
# Installs what Sklad needs on a Debian machine (Mono, Xvfb, xdotool, the Liberation fonts; NuGet
# packages on restore) and builds the program, the SQL Server stand-in and the tests.
set -euo pipefail
cd "$(dirname "$0")"
if ! dpkg -s mono-complete xvfb xauth xdotool fonts-liberation >/dev/null 2>&1; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth xdotool fonts-liberation
fi
dotnet build stubs/SqlServerStandIn/SqlServerStandIn.vbproj
dotnet build tests/Sklad.Tests.vbproj
