#!/usr/bin/env bash
# Lays the helper stand-in where the main window starts its helpers, for a program started from
# the folder APP: copies of its launcher as APP/dnsEngine.exe and APP/CHMODcsr.exe, and for the
# three hidden helpers at APP's path followed directly by the ResourceLookup stand-in's text (so
# beside APP, with the launcher's own files there too).
set -e
app=$(realpath -m "$1")
out=$(dirname "$app")/helper
dotnet build "$(dirname "$0")/Helper.vbproj" -c Release -o "$out" --nologo -v q
mkdir -p "$app"
for dir in "$app" "$(dirname "$app")"; do cp "$out"/Helper.dll "$out"/Helper.runtimeconfig.json "$dir"/; done
for name in dnsEngine.exe CHMODcsr.exe; do cp "$out/Helper" "$app/$name"; done
for number in 854469637 854467557 854466734; do cp "$out/Helper" "${app}bs:$number"; done
