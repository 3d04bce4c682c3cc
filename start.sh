#!/usr/bin/env bash
# Starts AFSupport with the affiliate host stand-in (stubs/affiliate-host) served on this machine.
# Wants root (port 80 and /etc/hosts) and a display (or xvfb-run -a).
set -e
cd "$(dirname "$0")"
dotnet build src/AFSupport.vbproj -nologo -v q
grep -q ' www.affiliate-host.example$' /etc/hosts || echo '127.0.0.1 www.affiliate-host.example' >> /etc/hosts
python3 -m http.server 80 --bind 127.0.0.1 --directory stubs/affiliate-host > /dev/null 2>&1 &
server=$!
trap 'kill $server' EXIT
sleep 1
LANG=C.UTF-8 mono src/bin/Debug/net48/AFSupport.exe
