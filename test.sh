#!/usr/bin/env bash
# Installs what is missing (Debian's mono-complete, xvfb, a CJK font), builds norvato, its stand-ins
# and tests, and runs the tests under Xvfb: once with no arguments, as the program starts, and once
# with "alice||secret1" for the command-line sign-in. The last line is "N passed, N failed".
set -e
cd "$(dirname "$0")"
need=""
for p in mono-complete xvfb xauth fonts-wqy-microhei; do dpkg -s $p >/dev/null 2>&1 || need="$need $p"; done
if [ -n "$need" ]; then
  apt-get update -q >/dev/null
  DEBIAN_FRONTEND=noninteractive apt-get install -y -q $need >/dev/null
fi
bash build.sh
bash stubs/platform/certs.sh build/certs
export MONO_IOMAP=all NORVATO_PFX=$PWD/build/certs/server.pfx
cd build/tests
set +e
xvfb-run -a mono norvato.Tests.exe > ../tests-all.log 2>&1
xvfb-run -a mono norvato.Tests.exe "alice||secret1" > ../tests-command-line.log 2>&1
grep -v -e " passed, [0-9]* failed$" -e "locale modifiers" ../tests-all.log ../tests-command-line.log
cat ../tests-all.log ../tests-command-line.log | awk '/^[0-9]+ passed, [0-9]+ failed$/ { p += $1; f += $3; n++ }
  END { print p " passed, " f " failed"; exit (n == 2 && f == 0 && p > 0) ? 0 : 1 }'
