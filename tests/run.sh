#!/usr/bin/env bash
# Builds the solution and runs the xunit tests under Mono (under Xvfb when there is no display).
# Prints the result as a line "N passed, N failed"; exits non-zero when a test fails.
set -uo pipefail
# The program works in the Italian culture (amounts typed as "1.234,56", dates dd/MM/yyyy).
export LANG=it_IT.UTF-8
cd "$(dirname "$0")/.."
dotnet build Accise.sln -nologo -v q || exit 1
runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
xvfb=()
[ -z "${DISPLAY:-}" ] && xvfb=(xvfb-run -a)
"${xvfb[@]}" mono "$runner" tests/bin/Debug/net48/Accise.Tests.dll -noshadow -xml tests/results.xml
rc=$?
passed=$(grep -o 'result="Pass"' tests/results.xml 2>/dev/null | wc -l)
failed=$(grep -o 'result="Fail"' tests/results.xml 2>/dev/null | wc -l)
echo "$passed passed, $failed failed"
[ "$rc" -eq 0 ] && [ "$failed" -eq 0 ] && [ "$passed" -gt 0 ]
