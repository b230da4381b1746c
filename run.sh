#!/usr/bin/env bash
# ./run.sh builds and starts the program under Mono; ./run.sh test builds it and runs the tests.
# Both run under Xvfb when DISPLAY is unset, and preload the serial device's stand-in (stubs/).
set -e
cd "$(dirname "$0")"
if [ -z "${DISPLAY:-}" ]; then
    exec xvfb-run -a -s "-screen 0 1024x768x24" "$0" "$@"
fi
mkdir -p stubs/bin
gcc -shared -fPIC -o stubs/bin/lineas_modem.so stubs/lineas_modem.c -ldl
if [ "${1:-}" = test ]; then
    dotnet build tests
    LD_PRELOAD="$PWD/stubs/bin/lineas_modem.so" dotnet test tests --no-build
else
    dotnet build src
    LD_PRELOAD="$PWD/stubs/bin/lineas_modem.so" mono src/bin/Debug/net48/RecibeGraficaAlmacenaEnvia.exe
fi
