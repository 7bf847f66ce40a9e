#!/bin/bash
# Builds everything (CysaTro, the stand-ins, SurveyApp and SurveyData.mdb) and runs every test under Mono.
set -eo pipefail
cd "$(dirname "$0")"
for p in 001_CysaTro/tests/CysaTro.Tests.csproj 002_SurveyApp/tests/SurveyApp.Tests.vbproj; do
  [ -f "$p" ] && dotnet build "$p" -nologo -v q
done
XUNIT=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe
log=$(mktemp)
status=0
(cd 001_CysaTro/tests/bin/Debug/net48 && timeout 900 mono "$XUNIT" CysaTro.Tests.dll -noshadow) 2>&1 | tee -a "$log" || status=1
[ ! -d 002_SurveyApp/tests ] || (cd 002_SurveyApp/tests/bin/Debug/net48 && timeout 1800 xvfb-run -a mono "$XUNIT" SurveyApp.Tests.dll -noshadow) 2>&1 | tee -a "$log" || status=1
total=$(grep -oE 'Total: [0-9]+' "$log" | awk '{s+=$2} END {print s+0}')
failed=$(grep -oE 'Failed: [0-9]+' "$log" | awk '{s+=$2} END {print s+0}')
errors=$(grep -oE 'Errors: [0-9]+' "$log" | awk '{s+=$2} END {print s+0}')
echo "$((total - failed)) passed, $((failed + errors)) failed"
[ "$total" -gt 0 ] && [ "$failed" -eq 0 ] && [ "$errors" -eq 0 ] && exit $status
exit 1
