#!/bin/bash
# Builds PeltaRix and its tests, then runs the tests under Mono and Xvfb, one at a time (they share
# the program's forms and a database). The tests start the web stand-in on the port of http_proxy
# and the mail stand-in on port 25. Extra arguments go to the xunit runner (e.g. -class NAME).
set -e
cd "$(dirname "$0")/.."
dotnet build tests -o build/tests -v q -nologo -clp:ErrorsOnly
RUNNER="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
set +e
MONO_IOMAP=all http_proxy=http://127.0.0.1:8182 timeout 1200 xvfb-run -a -n $((100 + $$ % 400)) -s "-screen 0 1280x1024x24" mono "$RUNNER" build/tests/PeltaRix.Tests.dll -parallel none -noshadow "$@" | tee build/test-output.txt
status=${PIPESTATUS[0]}
grep -o "Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*" build/test-output.txt | tail -1 | awk -F'[:,] *' '{print $2 - $4 - $6 " passed, " $4 + $6 " failed"}'
exit $status
