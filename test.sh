#!/bin/bash
# Baut Programm, Stand-ins und Tests und führt alle Tests unter Mono (Xvfb, deutsche Kultur) aus.
set -e
cd "$(dirname "$0")"
dotnet build tests/Hausratverwaltung.Tests.vbproj -nologo -v q
RUNNER="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
# Die Tests leeren den Datenordner: sie laufen mit einem eigenen, leeren HOME.
export HOME="$(mktemp -d)"
export LANG=de_DE.UTF-8 MONO_IOMAP=all
RUN=(mono "$RUNNER" tests/bin/Debug/net48/Hausratverwaltung.Tests.dll -noshadow -parallel none "$@")
if [ -z "$DISPLAY" ]; then xvfb-run -a -s "-screen 0 1280x1024x24" "${RUN[@]}"; else "${RUN[@]}"; fi
