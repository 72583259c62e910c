#!/bin/bash
# Builds the solution and runs the tests under Mono. Needs a display: DISPLAY set, or run it with xvfb-run.
set -e
cd "$(dirname "$0")/.."
dotnet build Ausili.sln
export LANG=it_IT.UTF-8
cd tests/bin/Debug/net48
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe" Tests.dll --noresult --workers=0 "$@"
