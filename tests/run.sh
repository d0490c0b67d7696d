#!/usr/bin/env bash
# Baut die Tests und führt sie unter Mono und Xvfb aus; der Exit-Code ist der des Test-Runners.
set -e
cd "$(dirname "$0")"
dotnet build Tests.vbproj -c Release -nologo -v q
pakete=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: *//')
timeout 900 xvfb-run -a -s "-screen 0 1024x768x24" \
  mono "$pakete/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" bin/Release/net48/Tests.dll -parallel none "$@"
