#!/usr/bin/env bash
# Starts MT1005: builds it, then runs it with Mono on $DISPLAY, or under Xvfb with the openbox
# window manager (as on a desktop) when none is set.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build src/MT1005.vbproj -v q -nologo >/dev/null
export MONO_IOMAP=all
cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then
    exec mono MT1005.exe "$@"
else
    exec xvfb-run -a -s "-screen 0 1280x1024x24" bash -c 'openbox >/dev/null 2>&1 & sleep 1; exec mono MT1005.exe "$@"' bash "$@"
fi
