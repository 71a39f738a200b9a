#!/usr/bin/env bash
# Builds the solution and runs the tests under Mono with a virtual display, against the tests'
# own database (tests/CartaPorte.Tests/App.config).
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
bash scripts/setup-db.sh
dotnet build CartaPorte.sln -nologo -v q
set +e
timeout 2400 xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test CartaPorte.sln --no-build -nologo --logger "console;verbosity=normal" 2>&1 | tee /tmp/cartaporte-test.log
rc=${PIPESTATUS[0]}
set -e
summary=$(grep -E "Failed: +[0-9]+, Passed: +[0-9]+" /tmp/cartaporte-test.log | tail -1)
failed=$(sed -E 's/.*Failed: +([0-9]+).*/\1/' <<<"$summary")
passed=$(sed -E 's/.*Passed: +([0-9]+).*/\1/' <<<"$summary")
echo "${passed:-0} passed, ${failed:-0} failed"
exit $rc
