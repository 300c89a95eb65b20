#!/usr/bin/env bash
# Builds everything and runs all tests (the README's test command).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
bash stubs/setup.sh
bash LoginService/host/start.sh || echo "LoginService did not start: tests/ServiceTests will fail" >&2
xvfb-run -a dotnet test Enterprise.sln
