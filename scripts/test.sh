#!/usr/bin/env bash
# Builds and starts the program (scripts/start.sh), runs all the tests under Mono, then stops the web servers.
set -eu
cd "$(dirname "$0")/.."
bash scripts/start.sh
trap 'kill $(cat run/nginx.pid run/fastcgi.pid 2>/dev/null) 2>/dev/null || true' EXIT
dotnet build -nologo -v q tests/App.Tests/App.Tests.vbproj
packages=$(dotnet nuget locals global-packages -l | sed "s/^global-packages: //")
mono "$packages/xunit.runner.console/2.9.3/tools/net452/xunit.console.exe" tests/App.Tests/bin/App.Tests.dll
