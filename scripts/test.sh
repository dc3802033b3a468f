#!/usr/bin/env bash
# The test command: sets the machine up, builds and runs the tests under Xvfb (Mono runs them).
set -euo pipefail
cd "$(dirname "$0")/.."
bash scripts/setup.sh
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test MT1005.slnx --blame-hang-timeout 5m "$@"
