#!/usr/bin/env bash
# Starts the device stand-in on a pseudo-terminal pair, runs the command given against it, and
# stops the stand-in when the command ends. The program sees the pair's other end as the serial
# port MELRATIA_PORT (a name like a USB adapter's, so that it is listed first); the stand-in answers
# as device ID MELRATIA_DEVICE_ID.
# Usage: stubs/device/start.sh COMMAND [ARG...]
set -eu
here=$(cd "$(dirname "$0")" && pwd)
export MELRATIA_PORT=${MELRATIA_PORT:-/dev/ttyACM0}
port=$MELRATIA_PORT
id=${MELRATIA_DEVICE_ID:-01}
device=$(mktemp -u /tmp/melratia-device.XXXXXX)

mkdir -p "$here/bin"
gcc -shared -fPIC -o "$here/bin/tiocm.so" "$here/tiocm.c" -ldl
dotnet build "$here/DeviceStandIn.vbproj" -o "$here/bin" -nologo -v quiet
export LD_PRELOAD="$here/bin/tiocm.so"

socat pty,raw,echo=0,link="$port" pty,raw,echo=0,link="$device" &
pids=$!
trap 'kill $pids 2>/dev/null' EXIT
while [ ! -e "$port" ] || [ ! -e "$device" ]; do sleep 0.1; done
mono "$here/bin/DeviceStandIn.exe" "$device" "$id" &
pids="$pids $!"
"$@"
