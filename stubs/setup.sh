#!/usr/bin/env bash
# Builds the console, its tests and the stand-ins of stubs/, and readies them on this machine:
# libUser32.so beside Consumer.exe and its tests' copy, the stand-in utility zipped into the
# served folder stubs/run/utilities45, the failure reports pointed at https://localhost/, and a
# certificate for https://localhost on port 443 that Mono trusts.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
cd "$root"
for project in tests/Consumer.Tests.vbproj stubs/StandInServer/StandInServer.vbproj stubs/VitecUpgrader/VitecUpgrader.vbproj; do
    dotnet build -nologo -v q "$project"
done
for bin in src/bin/Debug/net48 tests/bin/Debug/net48; do
    gcc -shared -fPIC -o "$bin/libUser32.so" stubs/user32/user32.c
    sed -i 's#https://dotnettools.example/#https://localhost/#g' "$bin/Consumer.exe.config"
done
mkdir -p stubs/run/utilities45
rm -f stubs/run/utilities45/VitecUpgrader.zip
(cd stubs/VitecUpgrader/bin/Debug/net48 && zip -q "$root/stubs/run/utilities45/VitecUpgrader.zip" VitecUpgrader.dll)

certs="$HOME/.config/.mono/httplistener"
if [ ! -f "$certs/443.cer" ]; then
    tmp=$(mktemp -d)
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=localhost -addext subjectAltName=DNS:localhost \
        -keyout "$tmp/key.pem" -out "$tmp/cert.pem" 2>/dev/null
    openssl x509 -in "$tmp/cert.pem" -outform DER -out "$tmp/443.cer"
    openssl rsa -in "$tmp/key.pem" -outform PVK -pvk-none -out "$tmp/443.pvk" 2>/dev/null
    httpcfg -add -port 443 -cert "$tmp/443.cer" -pvk "$tmp/443.pvk" >/dev/null
    rm -rf "$tmp"
fi
openssl x509 -inform DER -in "$certs/443.cer" -out stubs/run/localhost.pem
cert-sync --user stubs/run/localhost.pem >/dev/null
