#!/usr/bin/env bash
# Installs what is missing (Debian packages, NuGet restore), builds GarroVo and its tests, and
# runs the tests under Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
missing=""
for package in mono-devel libgdiplus xvfb xauth openbox sqlite3 xdg-utils; do
  dpkg -s "$package" >/dev/null 2>&1 || missing="$missing $package"
done
if [ -n "$missing" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
dotnet build tests/GarroVo.Tests/GarroVo.Tests.vbproj
export MONO_IOMAP=all
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
# A window manager runs beside the tests, as on a desktop: minimising to the tray needs one.
xvfb-run -a -s "-screen 0 1024x768x24" bash -c 'openbox & sleep 2; mono "$0" "$1" -noshadow' \
  "$runner" tests/GarroVo.Tests/bin/Debug/net48/GarroVo.Tests.exe | tee /tmp/garrovo-tests.log
# The summary as one plain line: "N passed, N failed".
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/garrovo-tests.log |
  awk '{ print "tests: " ($1 - $2 - $3 - $4) " passed, " ($2 + $3) " failed, " $4 " skipped"; exit ($1 == 0 || $2 + $3 > 0) }'
