#!/usr/bin/env bash
# Stand-in panel on a serial line. Builds the pty library (ptyline.c), the stand-in (panel/) and
# the configurator, joins the stand-in to a /dev/ttyUSB<N> pseudo-terminal through socat, and
# starts the configurator with the library preloaded; the line ends with it.
# Usage: stubs/panel.sh [--build]
#        stubs/panel.sh [PORT [HW [IMEI [SW [RSSI [STATES [KZ [OBRIV]]]]]]]]
# HW defaults to the first device type of the configurator's own list; the image is kept in
# stubs/bin/panel.p_c (PANEL_IMAGE overrides it).
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
top=$(dirname "$here")
mkdir -p "$here/bin"
gcc -shared -fPIC -O2 -o "$here/bin/ptyline.so" "$here/ptyline.c" -ldl
dotnet build "$here/panel" -o "$here/bin" -v q -nologo
dotnet build "$top/src" -v q -nologo
[ "${1:-}" = --build ] && exit 0

port=${1:-/dev/ttyUSB0}
hw=${2:-$(sed -n 's/.*ComboBox_device_type.Items.AddRange(New Object() {"\([^"]*\)".*/\1/p' "$top/src/Form_main.MonitoringPages.Designer.vb")}
imei=${3:-356938035643809}
sw=${4:-1.2.3}
socat pty,raw,echo=0,link="$port" \
  EXEC:"mono $here/bin/panel.exe ${PANEL_IMAGE:-$here/bin/panel.p_c} $hw $imei $sw ${5:-23} ${6:-10100000} ${7:-01000000} ${8:-00010000}" &
line=$!
trap 'kill $line 2>/dev/null' EXIT
while [ ! -e "$port" ]; do sleep 0.1; done
cd "$top/src/bin/Debug/net48"
# The program builds its file names from the date in a dotted (Russian) format.
LANG=ru_RU.UTF-8 LD_PRELOAD="$here/bin/ptyline.so" MONO_IOMAP=all mono dortara.exe
