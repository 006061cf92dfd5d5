#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono on a virtual display.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/EasyZ8AI.Tests/EasyZ8AI.Tests.vbproj -nologo -v q
dotnet build stubs/ModuleStandIn/ModuleStandIn.vbproj -nologo -v q
out=tests/EasyZ8AI.Tests/bin/Debug/net48
# The tests write the user's ini file: give them a home of their own. They reach the module
# stand-in (stubs/) through a pseudo-terminal, which Mono opens with stubs/mono-serial.config.
home=$(mktemp -d)
set +e
HOME="$home" MONO_CONFIG="$PWD/stubs/mono-serial.config" xvfb-run -a mono "$out/xunit.console.exe" "$out/EasyZ8AI.Tests.dll" -parallel none -noshadow | tee "$home/log"
rc=${PIPESTATUS[0]}
set -e
# One closing line that any reader understands.
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$home/log" |
  awk '{ printf "tests: %d passed, %d failed, %d skipped\n", $1 - $2 - $3 - $4, $2 + $3, $4 }'
rm -rf "$home"
exit "$rc"
