#!/usr/bin/env bash
# Builds and runs every test project, one after another, each from a freshly set-up PhoneDb.
set -euo pipefail
cd "$(dirname "$0")"
. ./setup.sh
log=$(mktemp)
failed=0
for project in 001_PhDir/src/UnitTesting/PhDir.UnitTesting.vbproj 002_PhDirForm/src/UnitTesting/PhDirForm.UnitTesting.vbproj; do
    mariadb -e "DROP DATABASE IF EXISTS PhoneDb"
    xvfb-run -a dotnet test "$project" 2>&1 | tee -a "$log" || failed=$((failed + 1))
done
awk -v failed="$failed" '/Failed: .*Passed: / { gsub(",", ""); for (i = 1; i < NF; i++) { if ($i == "Failed:") f += $(i + 1); if ($i == "Passed:") p += $(i + 1) } }
     END { printf "%d passed, %d failed\n", p, (f > 0 || failed == 0) ? f : failed }' "$log"
[ "$failed" -eq 0 ]
