#!/bin/bash
# Installs what is missing, builds the program and its tests, and runs the tests under Mono.
set -e
ROOT=$(cd "$(dirname "$0")" && pwd)
PACKAGES="locales mono-complete xvfb xauth fonts-ipafont-gothic cups printer-driver-cups-pdf poppler-utils"
MISSING=$(for p in $PACKAGES; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$MISSING" ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $MISSING >/dev/null
fi
source "$ROOT/stubs/env.sh"
dotnet build "$ROOT/tests/PCLog.Tests.vbproj" -v q -nologo
# A user of its own: the ini, the registry that holds the trial, the error log.
export PDF_DIR="$HOME/PDF" HOME=$(mktemp -d)
cd "$ROOT/tests/bin/Debug/net48"
mono PCLog.Tests.exe
# The start with a .log file as the program's argument, on a machine without a printer (no CUPS).
CUPS_SERVER="$HOME/no-cups.sock" mono PCLog.Tests.exe "$ROOT/tests/data/sample.log"
