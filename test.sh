#!/usr/bin/env bash
# Builds everything and runs all tests under Xvfb; the tests start and stop the stand-in server.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
bash "$root/stubs/setup.sh"
cd "$root"
unset http_proxy https_proxy HTTP_PROXY HTTPS_PROXY
export MONO_IOMAP=all LANG=sv_SE.ISO-8859-1
xvfb-run -a dotnet test --no-build tests/Consumer.Tests.vbproj
