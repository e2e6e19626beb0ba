#!/usr/bin/env bash
# Builds the program and runs its tests under Mono, on a virtual X display.
set -euo pipefail
cd "$(dirname "$0")"
mkdir -p stubs/bin
gcc -shared -fPIC -o stubs/bin/pty_modem_lines.so stubs/pty_modem_lines.c -ldl
MONO_IOMAP=all LD_PRELOAD="$PWD/stubs/bin/pty_modem_lines.so" \
    xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test "$@"
