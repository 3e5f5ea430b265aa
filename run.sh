#!/usr/bin/env bash
# Starts DalriRa: builds it, starts the web-service stand-in (stubs/WebServices) on 127.0.0.1,
# runs the program from its own data folder (first argument, default ./data), then stops the stand-in.
set -euo pipefail
root="$(cd "$(dirname "$0")" && pwd)"
data="$(mkdir -p "${1:-$root/data}" && cd "${1:-$root/data}" && pwd)"
dotnet build "$root/src/DalriRa.vbproj" -nologo -v q
dotnet build "$root/stubs/WebServices/WebServices.vbproj" -nologo -v q
dotnet build "$root/stubs/Installer/Installer.vbproj" -nologo -v q
mono "$root/stubs/WebServices/bin/Debug/net48/WebServices.exe" 8750 "$data/webservices" &
ws=$!
trap 'kill $ws 2>/dev/null' EXIT
cd "$data"
mono "$root/stubs/Installer/bin/Debug/net48/Installer.exe"
if [ -n "${DISPLAY:-}" ]; then mono "$root/src/bin/Debug/net48/DalriRa.exe"; else xvfb-run -a mono "$root/src/bin/Debug/net48/DalriRa.exe"; fi
