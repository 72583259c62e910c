#!/bin/bash
# Builds the solution and runs the tests under Mono. Needs a display: DISPLAY set, or run it with xvfb-run.
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build Ausili.sln
export LANG=it_IT.UTF-8
cd tests/bin/Debug/net48
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe" Tests.dll --noresult --inprocess --workers=0 "$@" | tee /tmp/ausili-tests.log
# The closing line in the plain form: N passed, N failed.
sed -n 's/.*Test Count: [0-9]*, Passed: \([0-9]*\), Failed: \([0-9]*\),.*/\1 passed, \2 failed/p' /tmp/ausili-tests.log | tail -1
