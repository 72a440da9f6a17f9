#!/usr/bin/env bash
# Start script for the stand-ins of stubs/: it runs the command it is given (the program, when none
# is given) with the RGB controller stand-in behind a pseudo-terminal bridge that socat makes and
# links as /dev/ttyUSB<n>, the WMI stand-in's device list naming that bridge (RGB_PNP_DEVICES),
# the modem-line library for the pty (LD_PRELOAD), and Xvfb when there is no DISPLAY. The
# controller's log goes to RGB_CONTROLLER_LOG. What it started is stopped when the command ends.
set -u
stubs=$(cd "$(dirname "$0")" && pwd)
root=$(dirname "$stubs")
work=$(mktemp -d)
pids=()
port=
stop() {
  for pid in "${pids[@]}"; do kill "$pid" 2>/dev/null; done
  wait 2>/dev/null
  rm -f "$port"
}
trap stop EXIT
trap 'exit 143' INT TERM HUP

library=$stubs/bin/ptymodem.so
if [ ! -f "$library" ] || [ "$stubs/ptymodem.c" -nt "$library" ]; then
  mkdir -p "$stubs/bin" && gcc -shared -fPIC -O2 -o "$library" "$stubs/ptymodem.c" -ldl || exit 1
fi
controller=$stubs/Controller/bin/Debug/net48/Controller.exe
if [ ! -f "$controller" ] || [ "$stubs/Controller/Controller.vb" -nt "$controller" ]; then
  dotnet build "$stubs/Controller/Controller.vbproj" -nologo -v q >&2 || exit 1
fi

n=7
while [ -e "/dev/ttyUSB$n" ]; do n=$((n + 1)); done
port=/dev/ttyUSB$n
export RGB_CONTROLLER_LOG=${RGB_CONTROLLER_LOG:-$work/controller.log}
: > "$RGB_CONTROLLER_LOG"
socat "PTY,link=$port,raw,echo=0" "EXEC:mono $controller" &
pids+=($!)
for _ in $(seq 100); do [ -e "$port" ] && break; sleep 0.05; done
[ -e "$port" ] || { echo "start.sh: socat made no $port" >&2; exit 1; }

export RGB_PNP_DEVICES=$work/devices.txt
echo "Silicon Labs CP210x USB to UART Bridge (COM$n) ($port)" > "$RGB_PNP_DEVICES"

if [ -z "${DISPLAY:-}" ]; then
  d=99
  while [ -e "/tmp/.X11-unix/X$d" ] || [ -e "/tmp/.X$d-lock" ]; do d=$((d + 1)); done
  Xvfb ":$d" -screen 0 1280x800x24 >/dev/null 2>&1 &
  pids+=($!)
  export DISPLAY=:$d
  for _ in $(seq 100); do [ -e "/tmp/.X11-unix/X$d" ] && break; sleep 0.05; done
fi

export LD_PRELOAD=$library
[ $# -gt 0 ] || set -- mono "$root/src/bin/Debug/net48/RGBController.exe"
echo "start.sh: controller stand-in on $port, its log in $RGB_CONTROLLER_LOG" >&2
"$@" &
pids+=($!)
wait "${pids[-1]}"
