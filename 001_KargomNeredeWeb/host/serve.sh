#!/usr/bin/env bash
# Builds the tracking page, starts the database stand-in unless it runs, then hosts the page with
# fastcgi-mono-server4 behind nginx on http://127.0.0.1:8080/ until stopped.
set -e
here=$(cd "$(dirname "$0")" && pwd)
top=$(cd "$here/../.." && pwd)
dotnet build -nologo -v q "$top/001_KargomNeredeWeb/src/KargomNeredeWeb.vbproj"
"$top/stubs/SqlServer/start.sh"
mkdir -p "$here/run/tmp"
fastcgi-mono-server4 /applications=/:"$top/001_KargomNeredeWeb/src" /socket=tcp:127.0.0.1:9000 &
trap 'kill $! 2>/dev/null' EXIT
nginx -p "$here/run" -c "$here/nginx.conf"
