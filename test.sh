#!/usr/bin/env bash
# Builds everything and runs the tests under Mono inside a virtual X display.
set -euo pipefail
cd "$(dirname "$0")"
bash .ci/install
dotnet build WinMask.slnx -nologo -v q
runner=$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
export MONO_IOMAP=all
status=0
log=$(mktemp)
for tests in 002_winmask/tests/bin/Debug/net48/winmask.Tests.dll 003_WinMask/tests/bin/Debug/net48/WinMask.Tests.dll; do
  xvfb-run -a mono "$runner" "$tests" -noshadow 2>&1 | tee -a "$log" || status=1
done
# The closing line: the runners' totals added up.
grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' "$log" | tr -dc '0-9,\n' |
  awk -F, '{t+=$1; e+=$2; f+=$3; s+=$4} END {printf "%d passed, %d failed, %d skipped\n", t-e-f-s, e+f, s; exit (e+f>0 || t==0)}' || status=1
rm -f "$log"
exit $status
