#!/usr/bin/env bash
# The test command: sets the machine up, builds and runs the tests under Xvfb with the openbox
# window manager, as on a desktop (Mono runs them).
set -euo pipefail
cd "$(dirname "$0")/.."
bash scripts/setup.sh
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1280x1024x24" bash -c 'openbox >/dev/null 2>&1 & sleep 1; dotnet test MT1005.slnx --blame-hang-timeout 5m "$@"' bash "$@"
