#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, and runs the tests under Mono on a virtual
# display, with the modem-line library the radio's stand-in on its pseudo-terminal needs.
set -e
cd "$(dirname "$0")/.."
stubs/printer.sh
gcc -shared -fPIC -O2 -o stubs/modemlines/libmodemlines.so stubs/modemlines/modemlines.c -ldl
LD_PRELOAD=$PWD/stubs/modemlines/libmodemlines.so MONO_IOMAP=all xvfb-run -a dotnet test tests "$@"
