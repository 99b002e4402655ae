# Shared by test.sh and start.sh: the working folder, ColegioServer and a display.
export MONO_IOMAP=all
ROOT=$(pwd)
export WORKDIR="${WORKDIR:-$ROOT/run}"
mkdir -p "$WORKDIR"
COLEGIO_DLL="$ROOT/stubs/ColegioServer/bin/Debug/net10.0/ColegioServer.dll"

start_colegio() {
  if (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; then return; fi
  (cd "$WORKDIR" && nohup dotnet "$COLEGIO_DLL" --data "$WORKDIR/data" --scripts "$ROOT/src/Database" >"$WORKDIR/colegio.log" 2>&1 & echo $! >"$WORKDIR/colegio.pid")
  for _ in $(seq 1 60); do (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && return; sleep 0.5; done
  echo "ColegioServer did not start; see $WORKDIR/colegio.log" >&2; return 1
}

start_display() {
  if [ -z "${DISPLAY:-}" ]; then
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & echo $! >"$WORKDIR/xvfb.pid"
    export DISPLAY=:99; sleep 1
  fi
}

stop_started() {
  for p in colegio xvfb; do
    [ -f "$WORKDIR/$p.pid" ] && kill "$(cat "$WORKDIR/$p.pid")" 2>/dev/null; rm -f "$WORKDIR/$p.pid"
  done; true
}
