#!/usr/bin/env bash
# Starts the calculator service's stand-in, fastcgi-mono-server4 serving src/ as the site's root,
# and nginx in front of it: the page opens at http://127.0.0.1:8080/WcfCalutes.aspx.
# Ctrl-C (or a TERM) stops all three.
set -e
cd "$(dirname "$0")"
dotnet build ../stubs/CalculatorService/CalculatorService.csproj
trap 'kill $(jobs -p) 2>/dev/null' EXIT
trap 'exit 130' INT TERM
mono ../stubs/CalculatorService/bin/Debug/net48/CalculatorService.exe &
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 &
nginx -p "$PWD" -c nginx.conf -g "daemon off;" &
wait
