#!/usr/bin/env bash
# Builds the program and runs all its tests: the update server stand-in (stubs/update-server.sh)
# answers on this machine, the program's windows open under Xvfb, Mono's registry is tests/results/.
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/VellaTix.Tests -nologo -v quiet
stubs/update-server.sh start
export MONO_REGISTRY_PATH="$PWD/tests/results/registry" MONO_IOMAP=all
rm -rf tests/results && mkdir -p tests/results
status=0
xvfb-run -a -s "-screen 0 1024x768x24" mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/VellaTix.Tests/bin/Debug/net48/VellaTix.Tests.dll -noshadow -appdomains required "$@" 2>&1 | tee tests/results/output.txt || status=$?
# The runner's summary as the plain closing line "N passed, N failed".
awk -F'[:,] *' '/Total:/ { print $2 - $4 - $6 - $8 " passed, " $4 + $6 " failed" }' tests/results/output.txt
stubs/update-server.sh stop
exit $status
