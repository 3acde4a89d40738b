#!/bin/sh
# Builds PeltaRix and its tests, then runs the tests under Mono and Xvfb, one at a time (they share
# the program's forms and a database). The tests start the web stand-in on the port of http_proxy.
set -e
cd "$(dirname "$0")/.."
dotnet build tests -o build/tests -v q -nologo -clp:ErrorsOnly
RUNNER="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
MONO_IOMAP=all http_proxy=http://127.0.0.1:8182 timeout 1200 xvfb-run -a -n $((100 + $$ % 400)) -s "-screen 0 1280x1024x24" mono "$RUNNER" build/tests/PeltaRix.Tests.dll -parallel none -noshadow "$@"
