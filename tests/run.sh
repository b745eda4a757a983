#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono on a virtual display.
# Installs Mono, libgdiplus and Xvfb from Debian's packages first where they are missing.
set -euo pipefail
cd "$(dirname "$0")/.."
export DOTNET_NOLOGO=1 DOTNET_CLI_TELEMETRY_OPTOUT=1

if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v xauth >/dev/null \
    || ! ldconfig -p | grep -q libgdiplus; then
    sudo=""
    [ "$(id -u)" = 0 ] || sudo=sudo
    $sudo apt-get update -q
    DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -q mono-complete libgdiplus xvfb xauth
fi

dotnet build tests/BelmeTra.Tests.vbproj
packages="$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')"
log="$(mktemp)"
status=0
xvfb-run -a -s "-screen 0 1024x768x24" mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Debug/net48/BelmeTra.Tests.dll 2>&1 | tee "$log" || status=$?
summary="$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' "$log" || true)"
if [ -z "$summary" ]; then
    echo "tests: the runner gave no summary"
    exit 1
fi
read -r total errors failed skipped <<<"$(echo "$summary" | tr -dc '0-9 ' | tr -s ' ')"
echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"
exit "$status"
