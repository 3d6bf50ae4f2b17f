#!/usr/bin/env bash
# Serial-line stand-in for the HMP300 module (a device): a socat pseudo-terminal pair whose
# program end is /dev/ttyUSB0, with the module stand-in (ModuleStandIn, run with mono) on the
# other end, and the LD_PRELOAD shim (ptyshim.c) that lets Mono open a pseudo-terminal.
#   module.sh start          build what is missing, start socat and the stand-in
#   module.sh restart        restart the stand-in only (it reads registers.txt again)
#   module.sh stop           stop both
#   module.sh run CMD...     start, run CMD with LD_PRELOAD and MONO_IOMAP=all set, stop
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
run=$here/.run
port=${HMP300_PORT:-/dev/ttyUSB0}
shim=$run/ptyshim.so

start_module() {
    LD_PRELOAD=$shim mono "$run/module/ModuleStandIn.exe" "$run/module.pty" "$here/registers.txt" &
    echo $! > "$run/module.pid"
}

stop_pid() {
    [ -f "$run/$1.pid" ] && kill "$(cat "$run/$1.pid")" 2>/dev/null || true
    rm -f "$run/$1.pid"
}

start() {
    stop
    mkdir -p "$run"
    gcc -shared -fPIC -O2 -o "$shim" "$here/ptyshim.c" -ldl
    dotnet build "$here/ModuleStandIn" -o "$run/module" -v q -nologo > "$run/build.log" || { cat "$run/build.log"; exit 1; }
    socat pty,raw,echo=0,link="$port" pty,raw,echo=0,link="$run/module.pty" &
    echo $! > "$run/socat.pid"
    for _ in $(seq 50); do [ -e "$port" ] && [ -e "$run/module.pty" ] && break; sleep 0.1; done
    start_module
}

stop() {
    stop_pid module
    stop_pid socat
}

case "${1:-}" in
    start) start ;;
    restart) stop_pid module; start_module ;;
    stop) stop ;;
    run)
        shift
        start
        trap stop EXIT
        LD_PRELOAD=$shim MONO_IOMAP=all "$@"
        ;;
    *) sed -n '2,9p' "$0"; exit 2 ;;
esac
