# Shared by test.sh, start.sh and .ci/run: the working folder, ColegioServer and a display.
export MONO_IOMAP=all
ROOT=$(pwd)
export WORKDIR="${WORKDIR:-$ROOT/run}"
mkdir -p "$WORKDIR" "$ROOT/run"
COLEGIO_DLL="$ROOT/stubs/ColegioServer/bin/Debug/net10.0/ColegioServer.dll"
PIDS="$ROOT/run"

colegio_up() { (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; }

# Starts ColegioServer on the data of $WORKDIR/data unless one is running already.
start_colegio() {
  colegio_up && return
  (cd "$WORKDIR" && nohup dotnet "$COLEGIO_DLL" --data "$WORKDIR/data" --scripts "$ROOT/src/Database" >"$WORKDIR/colegio.log" 2>&1 & echo $! >"$PIDS/colegio.pid")
  for _ in $(seq 1 120); do colegio_up && return; sleep 0.5; done
  echo "ColegioServer did not start; see $WORKDIR/colegio.log" >&2; return 1
}

stop_colegio() {
  [ -f "$PIDS/colegio.pid" ] && kill "$(cat "$PIDS/colegio.pid")" 2>/dev/null
  rm -f "$PIDS/colegio.pid"
  for _ in $(seq 1 40); do colegio_up || return 0; sleep 0.25; done
}

start_display() {
  if [ -z "${DISPLAY:-}" ]; then
    local n=99; while [ -e /tmp/.X$n-lock ]; do n=$((n + 1)); done
    Xvfb :$n -screen 0 1280x1024x24 >/dev/null 2>&1 & echo $! >"$PIDS/xvfb.pid"
    export DISPLAY=:$n; sleep 1
  fi
}

stop_started() {
  stop_colegio
  [ -f "$PIDS/xvfb.pid" ] && kill "$(cat "$PIDS/xvfb.pid")" 2>/dev/null; rm -f "$PIDS/xvfb.pid"; true
}
