#!/usr/bin/env bash
# Builds everything and runs all tests (README: "Build and test").
set -euo pipefail
cd "$(dirname "$0")"
export WORKDIR="$(pwd)/run/test"
rm -rf "$WORKDIR"
. ./scripts/env.sh
trap stop_started EXIT; trap 'exit 1' INT TERM
dotnet build Delegaciones.sln -nologo -v q -clp:ErrorsOnly
stop_colegio
if colegio_up; then echo "port 1433 is taken by another ColegioServer: stop it first" >&2; exit 1; fi
start_display
runner=$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
export XDG_CONFIG_HOME="$WORKDIR/config"  # the tests' certificates go into a Mono store of their own
passed=0; failed=0; rc=0
for dll in tests/Delegaciones.Tests/bin/Debug/net48/Delegaciones.Tests.dll tests/MelviNex.Tests/bin/Debug/net48/MelviNex.Tests.dll; do
  [ -f "$dll" ] || continue
  stop_colegio; rm -rf "$WORKDIR/data"; start_colegio  # each part's tests start on the base data
  out=$(cd "$WORKDIR" && timeout 1200 mono "$runner" "$OLDPWD/$dll" -parallel none -noshadow -xml "$WORKDIR/$(basename "$dll").xml" 2>&1) || rc=1
  echo "$out"
  t=$(grep -oP 'Total: \K[0-9]+' <<<"$out" | tail -1 || true); f=$(grep -oP 'Failed: \K[0-9]+' <<<"$out" | tail -1 || true)
  e=$(grep -oP 'Errors: \K[0-9]+' <<<"$out" | tail -1 || true)
  [ -n "$t" ] || { echo "$(basename "$dll"): the runner gave no summary"; failed=$((failed + 1)); }
  passed=$((passed + ${t:-0} - ${f:-0})); failed=$((failed + ${f:-0} + ${e:-0}))
done
echo "$passed passed, $failed failed"
[ "$failed" = 0 ] && [ "$rc" = 0 ]
