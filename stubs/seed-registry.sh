#!/bin/sh
# Windows always has HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\AppData,
# which main_Load reads. Mono keeps its registry in files: this writes that value when it is
# missing, pointing at $NOTEPADX_APPDATA (default ~/AppData).
key="$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/explorer/shell folders"
if ! grep -q 'name="AppData"' "$key/values.xml" 2> /dev/null; then
    appdata="${NOTEPADX_APPDATA:-$HOME/AppData}"
    mkdir -p "$key" "$appdata"
    echo "<values><value name=\"AppData\" type=\"string\">$appdata</value></values>" > "$key/values.xml"
fi
