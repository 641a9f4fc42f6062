#!/usr/bin/env bash
# Builds the solution and runs every test under Mono in a virtual display (the README's test command).
set -uo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
dotnet build AdStocks.sln -c Debug -nologo -v q || exit 1
log=$(mktemp)
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/Debug/net48/AdStocks.Tests.dll \
    -noappdomain -parallel none "$@" | tee "$log"
rc=${PIPESTATUS[0]}
# The plain closing line: passed = total - errors - failed - skipped.
awk '/Total:/ {for (i=1;i<NF;i++) {if ($i=="Total:") t=$(i+1)+0; if ($i=="Errors:") e=$(i+1)+0; if ($i=="Failed:") f=$(i+1)+0; if ($i=="Skipped:") s=$(i+1)+0}} END {if (t != "") printf "Tests: %d passed, %d failed, %d skipped\n", t-e-f-s, e+f, s}' "$log"
exit $rc
