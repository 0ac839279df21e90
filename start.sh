#!/usr/bin/env bash
# Builds TL-Tool and starts it under Mono.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/TLTooL.vbproj -nologo -v q
mono src/bin/Debug/net48/TLTooL.exe
