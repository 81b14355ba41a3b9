#!/bin/bash
# Builds the program, the PDA service stand-in and the tests, then runs the tests under Mono.
# Needs a display: run it as `xvfb-run -a bash tests/run.sh` where there is no screen.
set -eu
cd "$(dirname "$0")/.."
dotnet build tests/tordevia.Tests.vbproj -nologo -v q
export MONO_IOMAP=all LANG=de_CH.UTF-8 FONTCONFIG_FILE=$PWD/fonts.conf
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    tests/bin/Debug/net48/tordevia.Tests.dll -parallel none -noshadow "$@"
