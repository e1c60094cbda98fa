#!/usr/bin/env bash
# Builds every part and runs all the tests under Mono on a virtual screen, each run in its own
# temporary HOME (Mono's registry) and device folder. The trial licence file has one place, the
# folder /windows that the code names, and the tests replace it: what /windows held is kept aside
# before the run and put back as it was, attributes and all, when the script ends, also after a
# failure.
set -e
cd "$(dirname "$0")"
dotnet build ../example/Example.vbproj -nologo -v q
dotnet build Tests.vbproj -nologo -v q
runner="$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48" -name xunit.console.exe)"
tmp="$(mktemp -d)"
export HOME="$tmp" MONO_REGISTRY_PATH="$tmp/registry" MONO_IOMAP=all WM_DEVICE_DIR="$tmp/device"
if [ -d /windows ]; then cp -a /windows "$tmp/windows"; fi
trap 'rm -rf /windows; if [ -d "$tmp/windows" ]; then cp -a "$tmp/windows" /windows; fi' EXIT
mkdir -p /windows
status=0
xvfb-run -a mono "$runner" bin/Debug/net48/Tests.dll -parallel none -noappdomain ${TEST_ARGS:-} -xml "$tmp/r.xml" || status=$?
python3 - "$tmp/r.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"{a.get('passed')} passed, {a.get('failed')} failed, {a.get('skipped')} skipped")
PY
exit $status
