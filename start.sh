#!/usr/bin/env bash
# Starts norvato the way a user does, with the stand-ins from stubs/: the platform stand-in on
# 127.0.0.1:${PLATFORM_PORT:-8765} as the program's http_proxy, a per-run certificate authority
# trusted by Mono for the https hosts it serves, and an Xvfb display when there is none.
set -e
cd "$(dirname "$0")"
[ -f build/app/norvato.exe ] || bash build.sh
port=${PLATFORM_PORT:-8765}
bash stubs/platform/certs.sh build/certs
mono build/platform/platform.exe "$port" build/certs/server.pfx &
platform=$!
trap 'kill $platform 2>/dev/null; [ -n "$xvfb" ] && kill $xvfb 2>/dev/null' EXIT
if [ -z "$DISPLAY" ]; then
  Xvfb :${XVFB_DISPLAY:-7} -screen 0 1280x800x24 >/dev/null 2>&1 &
  xvfb=$!
  export DISPLAY=:${XVFB_DISPLAY:-7}
  sleep 1
fi
sleep 1
cd build/app
MONO_IOMAP=all http_proxy=http://127.0.0.1:$port https_proxy=http://127.0.0.1:$port mono norvato.exe "$@"
