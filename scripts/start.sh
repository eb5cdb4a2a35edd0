#!/bin/bash
# Builds and starts the program (under Xvfb where there is no display).
set -e
cd "$(dirname "$0")/.."
bash scripts/setup.sh
export MONO_IOMAP=all
cd src/bin/Debug/net48
if [ -z "$DISPLAY" ]; then x="xvfb-run -a -s '-screen 0 1280x800x24'"; else x=""; fi
eval $x mono Platform.exe
