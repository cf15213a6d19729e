#!/usr/bin/env bash
# Builds the converter and the user32 stand-in, then starts the converter under Mono.
# Needs an X display (DISPLAY), the zh_CN.GBK locale and Debian's mono-complete; see README.md.
set -e
cd "$(dirname "$0")"
export DOTNET_CLI_UI_LANGUAGE=en
dotnet build src/WindowsApplication1.vbproj -c Release -nologo -v q
gcc -shared -fPIC -o stubs/libuser32.so stubs/user32.c
LANG=zh_CN.GBK LD_LIBRARY_PATH="$PWD/stubs${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}" \
  exec mono src/bin/Release/net48/WindowsApplication1.exe "$@"
