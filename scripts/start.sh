#!/bin/bash
# Builds and starts the program (under Xvfb where there is no display) with the device
# stand-in on a socat pty pair: the program's end is /dev/ttyUSB7, the device's /tmp/device;
# and the firmware version service stand-in (stubs/FirmwareService) on 127.0.0.1:8018, with the
# setting URLServizioFW pointed at it in the user settings Mono keeps for this Platform.exe.
# Usage: bash scripts/start.sh [device data file, default stubs/Device/evowl.txt]
set -e
cd "$(dirname "$0")/.."
bash scripts/setup.sh
root=$PWD
data=$(realpath "${1:-stubs/Device/evowl.txt}")
python3 -m http.server 8018 --bind 127.0.0.1 --directory stubs/FirmwareService >/dev/null 2>&1 &
service_pid=$!
trap 'kill $device_pid $socat_pid $service_pid 2>/dev/null' EXIT
python3 - "${XDG_DATA_HOME:-$HOME/.local/share}/Platform/Platform.exe_Url_$(printf 'file://%s' "$root/src/bin/Debug/net48/Platform.exe" | sha1sum | cut -c1-40)/user.config" <<'END'
import os, sys, xml.etree.ElementTree as ET
cfg, group = sys.argv[1], "System.Configuration.%s, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"
if not os.path.exists(cfg):
    os.makedirs(os.path.dirname(cfg), exist_ok=True)
    open(cfg, "w").write('<configuration><configSections><sectionGroup name="userSettings" type="%s"><section name="Platform.My.MySettings" type="%s" requirePermission="false" /></sectionGroup></configSections><userSettings><Platform.My.MySettings /></userSettings></configuration>' % (group % "UserSettingsGroup", group % "ClientSettingsSection"))
tree = ET.parse(cfg)
section = tree.find("userSettings/Platform.My.MySettings")
setting = section.find("setting[@name='URLServizioFW']")
if setting is None:
    setting = ET.SubElement(section, "setting", name="URLServizioFW", serializeAs="String")
    ET.SubElement(setting, "value")
setting.find("value").text = "http://127.0.0.1:8018/"
tree.write(cfg, encoding="utf-8", xml_declaration=True)
END
export MONO_IOMAP=all LD_PRELOAD=$root/stubs/bin/ptyserial.so
socat pty,raw,echo=0,link=/dev/ttyUSB7 pty,raw,echo=0,link=/tmp/device &
socat_pid=$!
while [ ! -e /tmp/device ] || [ ! -e /dev/ttyUSB7 ]; do sleep 0.1; done
mono stubs/Device/bin/Debug/net48/Device.exe /tmp/device "$data" &
device_pid=$!
cd src/bin/Debug/net48
if [ -z "$DISPLAY" ]; then x="xvfb-run -a -s '-screen 0 1280x800x24'"; else x=""; fi
eval $x mono Platform.exe
