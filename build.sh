#!/usr/bin/env bash
# Builds norvato and its stand-ins into build/: build/app (the program, ComStandins.dll and
# libuser32.so beside it), build/platform (the platform stand-in with the tool it packs) and, when
# tests/ is there, build/tests.
set -e
cd "$(dirname "$0")"
dotnet build -nologo -v q src/norvato.vbproj -o build/app
dotnet build -nologo -v q stubs/com/ComStandins.vbproj -o build/app
gcc -shared -fPIC -O2 -o build/app/libuser32.so stubs/user32/user32.c
dotnet build -nologo -v q stubs/platform/platform.vbproj -o build/platform
if [ -d tests ]; then
  dotnet build -nologo -v q tests/norvato.Tests.vbproj -o build/tests
  cp build/app/ComStandins.dll build/app/libuser32.so build/tests/
fi
