#!/usr/bin/env bash
# Stand-in for the PPM generator board on the serial line (a device that isn't here): socat makes a
# pseudo-terminal pair. The program's end is linked at $PPM_PORT (default /dev/ttyUSB0), a name that
# "COM Setup" lists; the board's end is read into $PPM_RECEIVED (default /tmp/ppm-board.bin), which
# then holds every byte that the program sent. Mono opens a pseudo-terminal only with
# serial/modemlines.so preloaded, which this builds when needed.
#   bash stubs/ppm-board.sh start   sets it up and prints the exports that the program needs
#   bash stubs/ppm-board.sh stop
here=$(cd "$(dirname "$0")" && pwd)
port=${PPM_PORT:-/dev/ttyUSB0}
received=${PPM_RECEIVED:-/tmp/ppm-board.bin}
board=/tmp/ppm-board.pty
pids=/tmp/ppm-board.pids
lib=$here/serial/modemlines.so

stop() {
  [ -f "$pids" ] && kill $(cat "$pids") 2>/dev/null
  rm -f "$pids"
}

case "${1:-}" in
  start)
    stop
    if [ ! "$lib" -nt "$here/serial/modemlines.c" ]; then
      gcc -shared -fPIC -O2 -o "$lib" "$here/serial/modemlines.c" -ldl >&2 || exit 1
    fi
    socat pty,raw,echo=0,link="$port" pty,raw,echo=0,link="$board" >&2 &
    echo $! > "$pids"
    for _ in $(seq 50); do [ -e "$port" ] && [ -e "$board" ] && break; sleep 0.1; done
    [ -e "$board" ] || { echo "socat did not make $port" >&2; stop; exit 1; }
    : > "$received"
    cat "$board" >> "$received" &
    echo $! >> "$pids"
    echo "export LD_PRELOAD=$lib PPM_PORT=$port PPM_RECEIVED=$received"
    ;;
  stop) stop ;;
  *) echo "usage: $0 start|stop" >&2; exit 2 ;;
esac
