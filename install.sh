#!/usr/bin/env bash
# Installs what a new Debian machine lacks to build, test and run Consumer (as root).
# The dotnet SDK itself is taken as given (it comes with the machine).
set -euo pipefail
export DEBIAN_FRONTEND=noninteractive
apt-get update
apt-get install -y mono-complete xvfb xauth locales zip gcc openssl curl
# start.sh runs the console under a Swedish Latin-1 locale, as on a Swedish Windows (Encoding.Default is then Windows-1252).
grep -q '^sv_SE ISO-8859-1' /etc/locale.gen || echo 'sv_SE ISO-8859-1' >> /etc/locale.gen
locale-gen
