#!/usr/bin/env bash
# Starts the program as a user does: from its output folder (which holds moduli/), under Mono,
# with the stand-in browser of stubs/ first on PATH.
set -e
cd "$(dirname "$0")"
dotnet build WindowsApplication1/src/App.vbproj -v q -nologo
cd WindowsApplication1/src/bin/Debug/net48
export PATH="$OLDPWD/stubs:$PATH" LANG=uk_UA.UTF-8 MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then exec mono App.exe; else exec xvfb-run -a mono App.exe; fi
