#!/usr/bin/env bash
# Starts one program: ./start.sh delegaciones | ./start.sh melvinex  (README: "Start")
set -euo pipefail
cd "$(dirname "$0")"
. ./scripts/env.sh
case "${1:-}" in
  delegaciones) exe="$ROOT/src/bin/Debug/net48/Delegaciones.exe" ;;
  melvinex) exe="$ROOT/src/MelviNex/bin/Debug/net48/MelviNex.exe" ;;
  *) echo "usage: $0 delegaciones|melvinex" >&2; exit 2 ;;
esac
[ -f "$exe" ] || dotnet build Delegaciones.sln -nologo -v q -clp:ErrorsOnly
start_colegio
cd "$WORKDIR" && exec mono "$exe"
