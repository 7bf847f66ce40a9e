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
# Runs one test folder's runner; a run that Mono ends before its summary (now and then a native crash in
# libgdiplus under Xvfb, which can also hang Mono's crash reporter) is killed at its timeout and run again.
suite() {
  local dir=$1 rc; shift
  for try in 1 2 3; do
    rc=0
    (cd "$dir" && timeout -k 30 600 "$@" -noshadow) 2>&1 | tee "$log.run" || rc=1
    cat "$log.run" >> "$log"
    grep -q 'Total: ' "$log.run" && return $rc
    echo "The runner ended without a summary; running it again."
  done
  return 1
}
suite 001_CysaTro/tests/bin/Debug/net48 mono "$XUNIT" CysaTro.Tests.dll || status=1
[ ! -d 002_SurveyApp/tests ] || suite 002_SurveyApp/tests/bin/Debug/net48 xvfb-run -a mono "$XUNIT" SurveyApp.Tests.dll || status=1
total=$(grep -oE 'Total: [0-9]+' "$log" | awk '{s+=$2} END {print s+0}')
failed=$(grep -oE 'Failed: [0-9]+' "$log" | awk '{s+=$2} END {print s+0}')
errors=$(grep -oE 'Errors: [0-9]+' "$log" | awk '{s+=$2} END {print s+0}')
echo "$((total - failed)) passed, $((failed + errors)) failed"
[ "$total" -gt 0 ] && [ "$failed" -eq 0 ] && [ "$errors" -eq 0 ] && exit $status
exit 1
