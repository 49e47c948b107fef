#!/usr/bin/env bash
# Builds the program, the stand-ins under stubs/ and the tests, then runs the tests under Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/BestemmingGTW.Tests.vbproj
cd tests/bin/Debug/net48
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" \
  mono xunit.console.exe BestemmingGTW.Tests.dll -appdomains denied -noshadow -parallel none "$@"
