#!/usr/bin/env bash
# Builds PhDirForm and starts it with Mono from its output folder, which holds TSql.
set -euo pipefail
cd "$(dirname "$0")"
. ./setup.sh
dotnet build 002_PhDirForm/src/PhDirForm.vbproj
cd 002_PhDirForm/src/bin/Debug/net48
exec mono PhDirForm.exe
