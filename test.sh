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
  log="$WORKDIR/$(basename "$dll").log"
  (cd "$WORKDIR" && exec timeout 1200 mono "$runner" "$OLDPWD/$dll" -parallel none -noshadow -verbose -xml "$WORKDIR/$(basename "$dll").xml" >"$log" 2>&1) & pid=$!
  # Mono can hang unloading the tests' AppDomain after they have finished (its timer thread, aborted
  # mid-sort, sends the runner into Environment.Exit during the unload): stop it 60 s after
  # "Finished:" and count the tests from their own lines.
  n=0; while kill -0 $pid 2>/dev/null; do grep -q '^  Finished:' "$log" && n=$((n + 1)); [ $n -gt 60 ] && kill $pid; sleep 1; done
  r=0; wait $pid || r=$?; cat "$log"
  t=$(grep -oP 'Total: \K[0-9]+' "$log" | tail -1 || true); f=$(grep -oP 'Failed: \K[0-9]+' "$log" | tail -1 || true)
  e=$(grep -oP 'Errors: \K[0-9]+' "$log" | tail -1 || true)
  if [ -z "$t" ] && [ $n -gt 60 ]; then
    t=$(grep -c '\[FINISHED\]' "$log" || true); f=$(grep -c '\[FAIL\]' "$log" || true); e=0; r=0
    echo "$(basename "$dll"): the runner hung unloading after its tests and was stopped; counted from its lines"
  fi
  [ "$r" = 0 ] || rc=1
  [ -n "$t" ] || { echo "$(basename "$dll"): the runner gave no summary"; failed=$((failed + 1)); }
  passed=$((passed + ${t:-0} - ${f:-0})); failed=$((failed + ${f:-0} + ${e:-0}))
done
echo "$passed passed, $failed failed"
[ "$failed" = 0 ] && [ "$rc" = 0 ]
