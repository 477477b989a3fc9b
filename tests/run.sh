#!/usr/bin/env bash
# Builds the solution and runs the xunit tests under Mono (under Xvfb when there is no display).
# Prints the result as a line "N passed, N failed"; exits non-zero when a test fails.
set -uo pipefail
# The program works in the Italian culture (amounts typed as "1.234,56", dates dd/MM/yyyy).
export LANG=it_IT.UTF-8
cd "$(dirname "$0")/.."
dotnet build Accise.sln -nologo -v q || exit 1
runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
# The SQL Server stand-in the integrated-mode tests connect to, with its data in a fresh folder
# and the ERP's sample databases (stubs/ERP) loaded anew, on the port that their data names.
dati=$(mktemp -d)
mono stubs/SqlServer/bin/Debug/net48/SqlServerStandIn.exe 14330 "$dati" \
  ARCPROC=stubs/ERP/arcproc.sql VINIROSSI=stubs/ERP/vinirossi.sql &
standin=$!
trap 'kill $standin 2>/dev/null; rm -rf "$dati"' EXIT
for _ in $(seq 100); do (echo > /dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.1; done
xvfb=()
[ -z "${DISPLAY:-}" ] && xvfb=(xvfb-run -a)
"${xvfb[@]}" mono "$runner" tests/bin/Debug/net48/Accise.Tests.dll -noshadow -xml tests/results.xml
rc=$?
passed=$(grep -o 'result="Pass"' tests/results.xml 2>/dev/null | wc -l)
failed=$(grep -o 'result="Fail"' tests/results.xml 2>/dev/null | wc -l)
echo "$passed passed, $failed failed"
[ "$rc" -eq 0 ] && [ "$failed" -eq 0 ] && [ "$passed" -gt 0 ]
