#!/usr/bin/env bash
# Builds the three programs and their test projects, then runs every test with xunit's console
# runner under Mono. Where there is no display: xvfb-run -a bash build_and_test.sh
set -euo pipefail
cd "$(dirname "$0")"
tests=()
for part in 001_AWDSMapHeaderEditor 002_AWDSCOtextPointers 003_AWDSCOUnitsStatisticsBoost; do
    dotnet build "$part/src"
    dotnet build "$part/tests"
    tests+=("$part"/tests/bin/Debug/net48/*.Tests.dll)
done
export ALSA_CONFIG_PATH="$PWD/test_support/asound.conf"
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" "${tests[@]}" -parallel none
