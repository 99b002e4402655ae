# Shared by test.sh, start.sh and .ci/run: the working folder, ColegioServer and a display.
export MONO_IOMAP=all
# The programs were made for a Spanish Windows: dates and numbers in es-ES, as the server reads them.
export LANG=es_ES.UTF-8
ROOT=$(pwd)
export WORKDIR="${WORKDIR:-$ROOT/run}"
mkdir -p "$WORKDIR" "$ROOT/run"

# The Windows paths the code reads and writes, under the working folder: MONO_IOMAP=all turns
# backslashes into slashes but folds no case, so the case variants the code uses are links. The
# templates PdfReader opens are also linked under their literal Windows names: it asks File.Exists
# first, which IOMAP leaves unmapped.
(cd "$WORKDIR" && mkdir -p c:/delegaciones/datos c:/delegaciones/tmp c:/Delegacionesv2/Delegacionesv2/Datos &&
  ln -sfn c: C: && ln -sfn delegaciones c:/Delegaciones && ln -sfn datos c:/delegaciones/Datos &&
  cp "$ROOT"/src/Delegacionesv2/Datos/{recibo,blank}.pdf c:/delegaciones/datos/ &&
  cp "$ROOT/src/Delegacionesv2/Datos/escudo.png" c:/delegaciones/ &&
  cp "$ROOT/src/MelviNex/Datos/Form_JG_CivilP1.pdf" c:/Delegacionesv2/Delegacionesv2/Datos/ &&
  ln -sfn c:/delegaciones/datos/recibo.pdf 'c:\delegaciones\datos\recibo.pdf' &&
  ln -sfn c:/Delegacionesv2/Delegacionesv2/Datos/Form_JG_CivilP1.pdf 'C:\Delegacionesv2\Delegacionesv2\Datos\Form_JG_CivilP1.pdf')
COLEGIO_DLL="$ROOT/stubs/ColegioServer/bin/Debug/net10.0/ColegioServer.dll"
PIDS="$ROOT/run"

colegio_up() { (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; }

# Starts ColegioServer on the data of $WORKDIR/data unless one is running already.
start_colegio() {
  colegio_up && return
  (cd "$WORKDIR" || exit; nohup dotnet "$COLEGIO_DLL" --data "$WORKDIR/data" --scripts "$ROOT/src/Database" >"$WORKDIR/colegio.log" 2>&1 & echo $! >"$PIDS/colegio.pid")
  for _ in $(seq 1 120); do colegio_up && return; sleep 0.5; done
  echo "ColegioServer did not start; see $WORKDIR/colegio.log" >&2; return 1
}

stop_colegio() {
  [ -f "$PIDS/colegio.pid" ] && { kill "$(cat "$PIDS/colegio.pid")" 2>/dev/null || true; }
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
