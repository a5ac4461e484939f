#!/bin/bash
# Test command: builds the tests and runs them with mono under Xvfb, against the BUC stand-in
# that stubs/start.sh starts (BUC_PORT), with a desktop folder of their own for Status.csv.
set -e
cd "$(dirname "$0")/.."
dotnet build tests -nologo -v q
export XDG_DESKTOP_DIR="$(mktemp -d)"
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
xvfb-run -a bash stubs/start.sh --temp -10 --volts 20.5 --fan 3000001 -- \
    mono "$runner" tests/bin/Debug/net48/T8371EP003.Tests.dll -parallel none -noappdomain
