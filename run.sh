#!/bin/bash
# Baut das Programm und startet es unter Mono (ohne DISPLAY unter xvfb-run).
set -e
cd "$(dirname "$0")"
dotnet build src/Hausratverwaltung.vbproj -nologo -v q
export LANG=de_DE.UTF-8 MONO_IOMAP=all
# Stand-ins für Windows-Programme, die das Programm startet (explorer, rundll32.exe, Taskmgr.exe).
export PATH="$PWD/stubs:$PATH"
EXE=src/bin/Debug/net48/Hausratverwaltung.exe
if [ -z "$DISPLAY" ]; then exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$EXE" "$@"; else exec mono "$EXE" "$@"; fi
