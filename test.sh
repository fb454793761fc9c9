#!/usr/bin/env bash
# Builds every project of the solution into bin/ and runs the tests under Xvfb with Mono.
# A window manager (openbox) runs in the display: without one Mono raises no Activated event.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build FrontEnd.sln -nologo -v q -clp:ErrorsOnly
export MONO_IOMAP=all FONTCONFIG_FILE="$PWD/fonts.conf"
export FZ_HOST_DATA="${FZ_HOST_DATA:-$(mktemp -d)}"
xvfb-run -a bash -c 'openbox >/dev/null 2>&1 & timeout 1800 mono bin/xunit/xunit.console.exe bin/Tests.dll -parallel none -noshadow; r=$?; kill $! 2>/dev/null; exit $r'
