#!/usr/bin/env bash
# Starts the SQL Server stand-in (stubs/SqlServerStandIn) on 127.0.0.1:1433 over the SQLite file $1,
# which is created from src/Schema.sql when missing; prints its PID once it listens.
set -euo pipefail
cd "$(dirname "$0")"
mkdir -p "$(dirname "$1")"
mono stubs/SqlServerStandIn/bin/Debug/net48/SqlServerStandIn.exe 127.0.0.1 1433 "$1" src/Schema.sql > "$1.log" 2>&1 &
pid=$!
for _ in $(seq 50); do
    grep -q listening "$1.log" && { echo $pid; exit 0; }
    kill -0 $pid 2>/dev/null || break
    sleep 0.2
done
cat "$1.log" >&2
exit 1
