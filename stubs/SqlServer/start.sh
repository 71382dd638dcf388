#!/usr/bin/env bash
# Builds and starts the SQL Server stand-in on 127.0.0.1:1433 unless something listens there.
# The database file is data/dotnetKargo.db beside this script (or $1), made from the schema when new.
set -e
here=$(cd "$(dirname "$0")" && pwd)
db=${1:-$here/data/dotnetKargo.db}
if (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; then exit 0; fi
dotnet build -nologo -v q "$here/SqlServer.vbproj" >/dev/null
mkdir -p "$(dirname "$db")"
nohup mono "$here/bin/Debug/net48/SqlServer.exe" "$db" "$here/../../002_dotnetKargoClient/dotnetKargo.sql" >"$(dirname "$db")/SqlServer.log" 2>&1 &
for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && exit 0; sleep 0.2; done
echo "the SQL Server stand-in did not start" >&2; exit 1
