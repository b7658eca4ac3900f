#!/usr/bin/env bash
# Installs and builds everything (build.sh), then runs all tests under Xvfb against the SQL Server
# stand-in on a fresh database; ends with the line "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")"
bash build.sh
rm -rf obj/testdb && mkdir -p obj/testdb
standin=$(bash standin.sh "$PWD/obj/testdb/sklad.db")
trap 'kill $standin' EXIT
status=0
xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test tests/Sklad.Tests.vbproj --no-build \
    --logger "trx;LogFileName=$PWD/obj/testdb/results.trx" || status=$?
counters=$(grep -o '<Counters [^>]*' obj/testdb/results.trx || true)
passed=$(echo "$counters" | sed -n 's/.* passed="\([0-9]*\)".*/\1/p')
failed=$(echo "$counters" | sed -n 's/.* failed="\([0-9]*\)".*/\1/p')
echo "${passed:-0} passed, ${failed:-0} failed"
exit $status
