#!/bin/bash
# Builds the plug-in, the host stand-ins (stubs/) and the example host, then:
#   ./build.sh test      runs the tests under Mono and Xvfb
#   ./build.sh example   starts the example host (needs a display: a desktop or Xvfb)
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build tests/Tests.vbproj -nologo -v q
dotnet build example/ExampleHost.vbproj -nologo -v q
case "$1" in
  test)
    runner=$(ls -d ~/.nuget/packages/nunit.consolerunner/3.22.0/tools)
    cd tests/bin/Debug/net48
    # A window manager activates the windows, as a desktop does.
    xvfb-run -a -s "-screen 0 1280x1024x24" sh -c "openbox & sleep 2; timeout 900 mono '$runner/nunit3-console.exe' Tests.dll --inprocess --noheader"
    ;;
  example)
    cd example/bin/Debug/net48 && exec mono ExampleHost.exe
    ;;
esac
