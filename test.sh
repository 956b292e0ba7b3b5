#!/usr/bin/env bash
# Builds and runs every test project, one after another, each from a freshly set-up PhoneDb.
set -euo pipefail
cd "$(dirname "$0")"
. ./setup.sh
log=$(mktemp)
status=0
for project in 001_PhDir/src/UnitTesting/PhDir.UnitTesting.vbproj; do
    mariadb -e "DROP DATABASE IF EXISTS PhoneDb"
    xvfb-run -a dotnet test "$project" 2>&1 | tee -a "$log" || status=1
done
awk '/Failed: .*Passed: / { gsub(",", ""); for (i = 1; i < NF; i++) { if ($i == "Failed:") f += $(i + 1); if ($i == "Passed:") p += $(i + 1) } }
     END { printf "%d passed, %d failed\n", p, f }' "$log"
exit $status
