#!/usr/bin/env bash
# Starts the program on the current X display, joined as COM1 to the depth panel stand-in that
# answers from READINGS (stubs/readings.txt unless named). --no-pressures makes a panel whose
# frames carry no pressures. The program works in the folder work/, where its C:\ paths land
# under C:/. socat is stopped when the program ends.
# usage: ./start.sh [READINGS] [--no-pressures]
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
readings=$root/stubs/readings.txt
options=""
for argument in "$@"; do
    case $argument in
        --*) options="$options $argument" ;;
        *) readings=$(realpath "$argument") ;;
    esac
done
dotnet build "$root" -v quiet -nologo
mkdir -p "$root/stubs/bin" "$root/work/C:/Log Files"
gcc -shared -fPIC -o "$root/stubs/bin/pty_modem_lines.so" "$root/stubs/pty_modem_lines.c" -ldl
cd "$root/work"
socat pty,raw,echo=0,link=COM1 EXEC:"python3 $root/stubs/depth_panel.py $readings$options" &
socat=$!
trap 'kill $socat 2>/dev/null' EXIT
while [ ! -e COM1 ]; do sleep 0.1; done
MONO_IOMAP=all LD_PRELOAD="$root/stubs/bin/pty_modem_lines.so" \
    mono "$root/PressurePlotter/bin/Debug/net48/PressurePlotter.exe"
