#!/usr/bin/env bash
# Stand-in for the phone's installer: leaves what an install leaves on the device. The Publisher
# registry value (1, 2 or 3; default 1) under the program's key in Mono's registry, the folder
# /windows that the code names as \windows\ (and /Windows, a link to it, for \Windows\: one folder
# on the phone, whose names are not case-sensitive), and the device folder (WM_DEVICE_DIR, default
# ~/.wmdevice) with the example contacts when it has none.
set -e
key="$HOME/.mono/registry/CurrentUser/software/talronix/quickdial"
mkdir -p "$key" /windows
[ -e /Windows ] || ln -s windows /Windows
[ -f "$key/values.xml" ] || printf '<values>\n<value name="Publisher"\ntype="string">%s</value>\n</values>\n' "${1:-1}" > "$key/values.xml"
device="${WM_DEVICE_DIR:-$HOME/.wmdevice}"
mkdir -p "$device"
[ -f "$device/contacts.txt" ] || cp "$(dirname "$0")/contacts.txt" "$device/contacts.txt"
