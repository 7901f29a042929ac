#!/usr/bin/env bash
# Builds src, the stand-ins under stubs/ and tests/, then runs the tests under Mono in a
# loopback-only network namespace. Needs a DISPLAY (run it under xvfb-run) and root (unshare).
set -eo pipefail
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj -nologo -v q
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q
# The runner sits beside the program, so Application.StartupPath finds its SQL Scripts.
cp "$(dotnet nuget locals global-packages --list | sed 's/^[^:]*: //')"/xunit.runner.console/2.9.3/tools/net48/* tests/bin/Debug/net48/
export MONO_IOMAP=all
set +e
./isolated.sh mono tests/bin/Debug/net48/xunit.console.exe tests/bin/Debug/net48/Tests.dll -parallel none -noshadow | tee /tmp/quoting-tests.log
status=${PIPESTATUS[0]}
summary=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' /tmp/quoting-tests.log | tail -1)
read -r total errors failed skipped <<< "$(echo "$summary" | tr -dc '0-9 ' | tr -s ' ')"
echo "$((${total:-0} - ${failed:-0} - ${skipped:-0})) passed, $((${failed:-0} + ${errors:-0})) failed"
[ -n "$summary" ] || status=1
exit $status
