#!/usr/bin/env bash
# Baut TreeListview, RegexTester08 und die Tests und führt alle Tests unter Mono und Xvfb aus.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/RegexTester08.Tests/RegexTester08.Tests.vbproj -c Release
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
status=0
xvfb-run -a mono "$runner" tests/RegexTester08.Tests/bin/Release/net48/RegexTester08.Tests.dll -parallel none | tee test.log || status=$?
# Schlusszeile "N passed, N failed" aus der Zusammenfassung des Runners.
awk -F'[:,] *' '/Total:/ {print $2-$4-$6-$8 " passed, " $4+$6 " failed"}' test.log
exit $status
