#!/usr/bin/env bash
# STAND-IN start: makes a socat pseudo-terminal pair whose near end is linked where the program
# looks for serial ports ($Z8AI_PORT, default /dev/ttyUSB7) and runs the module stand-in on the
# far end, with Mono's serial config for pseudo-terminals. Options go to the stand-in
# (ModuleStandIn/Program.vb), e.g.  bash stubs/start-module.sh --addr 3 --set 2=1234
# Ctrl-C (or a TERM to the process group) stops both.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
near=${Z8AI_PORT:-/dev/ttyUSB7}
far=${Z8AI_FAR:-/tmp/z8ai-module}
exe="$here/ModuleStandIn/bin/Debug/net48/ModuleStandIn.exe"
[ -f "$exe" ] || dotnet build "$here/ModuleStandIn/ModuleStandIn.vbproj" -nologo -v q >&2
socat "pty,link=$near,raw,echo=0" "pty,link=$far,raw,echo=0" &
socat_pid=$!
trap 'rc=$?; kill $socat_pid 2>/dev/null; wait $socat_pid 2>/dev/null; exit $rc' EXIT
for _ in $(seq 100); do [ -e "$far" ] && [ -e "$near" ] && break; sleep 0.05; done
MONO_CONFIG="$here/mono-serial.config" mono "$exe" --port "$far" "$@"
