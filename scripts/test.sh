#!/usr/bin/env bash
# Builds the solution and runs the tests under Mono with a virtual display, against the tests'
# own database (tests/CartaPorte.Tests/App.config).
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
bash scripts/setup-db.sh
dotnet build CartaPorte.sln -nologo -v q
log=$(mktemp)
# Mono's file dialogs start from the folder they remember in $HOME/.mono: the tests get a fresh home.
export DOTNET_CLI_HOME="${DOTNET_CLI_HOME:-$HOME}" NUGET_PACKAGES="${NUGET_PACKAGES:-$HOME/.nuget/packages}"
export HOME=$(mktemp -d)
mkdir -p "$HOME/Desktop"
set +e
timeout 2400 xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test CartaPorte.sln --no-build -nologo --logger "console;verbosity=normal" 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
set -e
passed=$(grep -oE "^ +Passed: +[0-9]+" "$log" | grep -oE "[0-9]+" | tail -1 || true)
failed=$(grep -oE "^ +Failed: +[0-9]+" "$log" | grep -oE "[0-9]+" | tail -1 || true)
echo "${passed:-0} passed, ${failed:-0} failed"
exit $rc
