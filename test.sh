#!/usr/bin/env bash
# Builds everything and runs all tests (the README's test command).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
bash stubs/setup.sh
bash LoginService/host/start.sh || echo "LoginService did not start: tests/ServiceTests will fail" >&2
# -noreset: else Xvfb resets whenever its last client leaves, and a test host that connects meanwhile finds no display.
xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" dotnet test Enterprise.sln
