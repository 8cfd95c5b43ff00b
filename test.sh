#!/usr/bin/env bash
# Builds every project, starts the service (start.sh) and runs the Visual Basic tests under Mono with xunit's
# console runner; stops the service at the end.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build BackEnd.slnx -nologo -v:q
bash start.sh
trap 'bash stop.sh' EXIT
out=$(mktemp)
set +e
packages=$(dotnet nuget locals global-packages -l | sed "s/^global-packages: //")
mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" Tests/bin/Debug/Tests.dll -noshadow -parallel none | tee "$out"
rc=${PIPESTATUS[0]}
set -e
total=$(grep -oP 'Total: \K\d+' "$out" | tail -1); failed=$(grep -oP 'Failed: \K\d+' "$out" | tail -1); errors=$(grep -oP 'Errors: \K\d+' "$out" | tail -1)
echo "$(( ${total:-0} - ${failed:-0} )) passed, $(( ${failed:-0} + ${errors:-0} )) failed"
exit $rc
