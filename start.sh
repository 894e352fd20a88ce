#!/usr/bin/env bash
# Starts the console against the stand-ins on this machine: Consumer.exe /q:localhost plus the
# arguments given here (/z:VitecUpgrader.dll, /te, ...). The stand-in server runs while the console does.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
bash "$root/stubs/setup.sh"
cd "$root"
export MONO_IOMAP=all LANG=sv_SE.ISO-8859-1
mono stubs/StandInServer/bin/Debug/net48/StandInServer.exe stubs/catalogue.xml stubs/run >>stubs/run/server.log 2>&1 &
server=$!
trap 'kill $server' EXIT
until curl -skf --noproxy localhost -o /dev/null https://localhost/; do kill -0 $server; sleep 0.2; done
if [ -n "${DISPLAY:-}" ]; then
    mono src/bin/Debug/net48/Consumer.exe /q:localhost "$@"
else
    xvfb-run -a mono src/bin/Debug/net48/Consumer.exe /q:localhost "$@"
fi
