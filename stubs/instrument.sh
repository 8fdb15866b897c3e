#!/usr/bin/env bash
# Stand-in set-up for a run against the stand-in controller. It builds the two native shims with
# gcc into stubs/native/bin (libmodemlines.so, preloaded, and libuser32.so, found by Mono through
# LD_LIBRARY_PATH, as the tests' assemblies are shadow-copied away from the directory beside the
# executable) and the stand-in controller, links the controller with socat at /dev/ttyUSB90
# (slave address 3, registers from stubs/Strumento/registri.txt), runs the given command with
# both, then stops the controller. Usage: bash stubs/instrument.sh <command> [args...]
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
port=/dev/ttyUSB90
mkdir -p "$root/stubs/native/bin"
gcc -shared -fPIC -o "$root/stubs/native/bin/libmodemlines.so" "$root/stubs/native/modemlines.c" -ldl
gcc -shared -fPIC -o "$root/stubs/native/bin/libuser32.so" "$root/stubs/native/user32.c"
dotnet build -nologo -v q "$root/stubs/Strumento/Strumento.vbproj" > /dev/null
socat pty,raw,echo=0,link=$port EXEC:"mono $root/stubs/Strumento/bin/Debug/net48/Strumento.exe 3 $root/stubs/Strumento/registri.txt" &
controller=$!
trap 'kill $controller 2> /dev/null; wait $controller 2> /dev/null || true' EXIT
while [ ! -e $port ]; do sleep 0.1; done
LD_PRELOAD="$root/stubs/native/bin/libmodemlines.so" LD_LIBRARY_PATH="$root/stubs/native/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}" "$@"
