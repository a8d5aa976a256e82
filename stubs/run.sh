#!/usr/bin/env bash
# Builds and starts the stand-in SiteServer (the two web servers that Check reads), points
# http_proxy at it, gives a display through Xvfb where none is set, runs the command it is
# given, then stops the stand-in. Usage: stubs/run.sh COMMAND [ARGS...]
here=$(cd "$(dirname "$0")" && pwd)
port=${SITESERVER_PORT:-8089}
dotnet build "$here/SiteServer.vbproj" -nologo -v q -o "$here/bin/out" || exit 1
mono "$here/bin/out/SiteServer.exe" "$port" &
server=$!
trap 'kill $server 2>/dev/null' EXIT
for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/$port) 2>/dev/null && break; sleep 0.2; done
export http_proxy=http://127.0.0.1:$port
if [ -n "$DISPLAY" ]; then "$@"; else xvfb-run -a "$@"; fi
