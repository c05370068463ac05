#!/bin/bash
# Starts PCLog under Mono with the stand-ins from stubs/; an optional argument is a .log file.
set -e
ROOT=$(cd "$(dirname "$0")" && pwd)
source "$ROOT/stubs/env.sh"
dotnet build "$ROOT/src/PCLog.vbproj" -v q -nologo >/dev/null
# First start: install the settings file where the program looks for it, never over an existing one.
INI="$HOME/.local/share/PCLog/PCLog/PCLog.ini"
if [ ! -f "$INI" ]; then
    mkdir -p "$(dirname "$INI")"
    cp "$ROOT/src/PCLog.ini" "$INI"
    printf 'VerIniURL=file://%s/stubs/Ver.ini\r\n' "$ROOT" >> "$INI"
fi
exec mono "$ROOT/src/bin/Debug/net48/PCLog.exe" "$@"
