#!/usr/bin/env bash
# Starts WelleVel Update here with its stand-ins: the update server (stubs/update-server.sh), a sample
# installation in .sample/ laid out the first time (stubs/sample-install.sh), and the program itself,
# under Xvfb when no display is set. Mono's registry for the run is .sample/registry.
set -e
cd "$(dirname "$0")/.."
export MONO_REGISTRY_PATH="$PWD/.sample/registry" MONO_IOMAP=all
stubs/update-server.sh start
[ -d .sample/installation ] || stubs/sample-install.sh .sample/installation
dotnet build src -nologo -v quiet
if [ -n "$DISPLAY" ]; then
    mono src/bin/Debug/net48/VellaTix.exe
else
    xvfb-run -a -s "-screen 0 1024x768x24" mono src/bin/Debug/net48/VellaTix.exe
fi
