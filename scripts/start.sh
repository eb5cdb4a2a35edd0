#!/bin/bash
# Builds and starts the program (under Xvfb where there is no display) with the device
# stand-in on a socat pty pair: the program's end is /dev/ttyUSB7, the device's /tmp/device.
# Usage: bash scripts/start.sh [device data file, default stubs/Device/evowl.txt]
set -e
cd "$(dirname "$0")/.."
bash scripts/setup.sh
root=$PWD
data=$(realpath "${1:-stubs/Device/evowl.txt}")
export MONO_IOMAP=all LD_PRELOAD=$root/stubs/bin/ptyserial.so
socat pty,raw,echo=0,link=/dev/ttyUSB7 pty,raw,echo=0,link=/tmp/device &
socat_pid=$!
trap 'kill $device_pid $socat_pid 2>/dev/null' EXIT
while [ ! -e /tmp/device ] || [ ! -e /dev/ttyUSB7 ]; do sleep 0.1; done
mono stubs/Device/bin/Debug/net48/Device.exe /tmp/device "$data" &
device_pid=$!
cd src/bin/Debug/net48
if [ -z "$DISPLAY" ]; then x="xvfb-run -a -s '-screen 0 1280x800x24'"; else x=""; fi
eval $x mono Platform.exe
