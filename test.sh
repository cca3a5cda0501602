#!/usr/bin/env bash
# Builds every part and runs all tests under Mono with Xvfb; the last line reads "N passed, N failed".
set -u
cd "$(dirname "$0")"
dotnet build GPIB.slnx -nologo -v q || exit 1
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
xvfb-run -a mono "$packages/nunit.consolerunner/3.22.0/tools/nunit3-console.exe" --inprocess --noheader \
  tests/*/bin/Debug/*.Tests.dll 2>&1 | tee test.log
rc=${PIPESTATUS[0]}
grep -m1 "Test Count:" test.log | sed -E 's/.*Passed: ([0-9]+), Failed: ([0-9]+).*/\1 passed, \2 failed/'
exit $rc
