#!/bin/bash
# Baut Programm, Stand-ins und Tests und führt alle Tests unter Mono (Xvfb, deutsche Kultur) aus.
# Die Druck-Tests brauchen einen Drucker (CUPS, siehe .ci/run).
set -e
cd "$(dirname "$0")"
dotnet build tests/Hausratverwaltung.Tests.vbproj -nologo -v q
RUNNER="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
# Die Tests leeren den Datenordner: sie laufen mit einem eigenen, leeren HOME.
export HOME="$(mktemp -d)"
export LANG=de_DE.UTF-8 MONO_IOMAP=all
# Stand-ins für Windows-Programme, die das Programm startet (explorer, rundll32.exe, Taskmgr.exe).
export PATH="$PWD/stubs:$PATH"
RUN=(mono "$RUNNER" tests/bin/Debug/net48/Hausratverwaltung.Tests.dll -noshadow -parallel none -xml "$HOME/ergebnis.xml" "$@")
status=0
if [ -z "$DISPLAY" ]; then xvfb-run -a -s "-screen 0 1280x1024x24" "${RUN[@]}" || status=$?; else "${RUN[@]}" || status=$?; fi
python3 - "$HOME/ergebnis.xml" <<'PY' || true
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"{int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {int(a.get('skipped'))} skipped")
PY
exit $status
