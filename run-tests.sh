#!/bin/bash
# Builds the program and its tests, then runs the tests under Mono and Xvfb.
set -o pipefail
cd "$(dirname "$0")"
dotnet build tests/renvetia.Tests.vbproj -nologo -v q || exit 1
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
cd tests/bin/Debug/net48 || exit 1
# http_proxy points any web request at a closed local port, so no test reaches an outside address.
MONO_IOMAP=all http_proxy=http://127.0.0.1:9 xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" renvetia.Tests.dll -noshadow -parallel none
