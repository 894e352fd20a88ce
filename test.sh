#!/usr/bin/env bash
# Builds everything and runs all tests under Xvfb and the C.UTF-8 locale; the tests start and stop the stand-in server.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
bash "$root/stubs/setup.sh"
cd "$root"
unset http_proxy https_proxy HTTP_PROXY HTTPS_PROXY
export MONO_IOMAP=all LANG=C.UTF-8
xvfb-run -a dotnet test --no-build tests/Consumer.Tests.vbproj
