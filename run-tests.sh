#!/bin/bash
# Builds the program and its tests, then runs the tests under Mono and Xvfb.
set -o pipefail
cd "$(dirname "$0")"
dotnet build tests/renvetia.Tests.vbproj -nologo -v q || exit 1
cd tests/bin/Debug/net48 || exit 1
MONO_IOMAP=all http_proxy=http://127.0.0.1:9 xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" renvetia.Tests.dll -noshadow -parallel none
