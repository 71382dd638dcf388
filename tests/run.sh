#!/usr/bin/env bash
# Builds everything, starts the SQL Server stand-in on a fresh database, a screen (unless DISPLAY is
# set) and the web host, runs the tests under Mono, and prints "N passed, N failed" last.
set -e
here=$(cd "$(dirname "$0")" && pwd)
top=$(dirname "$here")
export MONO_IOMAP=all
dotnet build -nologo -v q "$here/dotnetKargo.Tests.vbproj"
pkill -f SqlServer.exe 2>/dev/null || true
rm -rf "$here/results" && mkdir -p "$here/results"
"$top/stubs/SqlServer/start.sh" "$here/results/dotnetKargo.db"
pids=()
if [ -z "$DISPLAY" ]; then
  Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 & pids+=($!)
  export DISPLAY=:97
  for _ in $(seq 100); do [ -e /tmp/.X11-unix/X97 ] && break; sleep 0.1; done
fi
setsid "$top/001_KargomNeredeWeb/host/serve.sh" >"$here/results/web.log" 2>&1 & web=$!
trap 'kill -- -$web 2>/dev/null; kill ${pids[@]} 2>/dev/null; pkill -f SqlServer.exe' EXIT
for _ in $(seq 150); do curl -s -o /dev/null http://127.0.0.1:8080/Default.aspx && break; sleep 0.2; done
# Mono reads the client's settings from the running program's config: the runner gets the tests' one.
pkgs=$(dotnet nuget locals global-packages -l | sed "s/^global-packages: //")
cp -r "$pkgs/xunit.runner.console/2.9.3/tools/net48" "$here/results/runner"
cp "$here/App.config" "$here/results/runner/xunit.console.exe.config"
mono "$here/results/runner/xunit.console.exe" "$here/bin/Debug/net48/dotnetKargo.Tests.dll" -parallel none -noappdomain -xml "$here/results/results.xml" "$@" || true
python3 - "$here/results/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed")
sys.exit(1 if int(a.get('failed')) + int(a.get('errors', 0)) else 0)
PY
