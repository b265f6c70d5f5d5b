#!/bin/bash
# start.sh - runs DRADAFEN on Linux with stand-ins for what is not on this machine: the radio
# (RadioStandIn behind a pseudo-terminal run/COMn made by socat), Windows' USB device list
# (run/wmi_devices.txt, written by the stand-in), the serial port's modem lines (LD_PRELOAD) and a
# printer (stubs/printer.sh: CUPS with cups-pdf's PDF printer, which writes to ~/PDF).
#
# Usage, from the repo root:  stubs/start.sh [MODEL] [IMAGE]
#   MODEL  a name from the table below (RadioType 37), or the name followed by -52 (RadioType 52);
#          default ALLARIA-147D
#   IMAGE  the radio's EEPROM image (.rdf or raw 1024 bytes); default src/Defaults/<NAME>_default.rdf.
#          A copy in run/ is handed to the stand-in, so the original is never changed.
#   NO_PROGRAM=1  build and start only the stand-in (its port is printed), wait for Ctrl-C.
set -e

ROOT=$(pwd)
MODEL=${1:-ALLARIA-147D}
IMAGE=${2:-src/Defaults/${MODEL%-52}_default.rdf}

# From src/Globals.vb LoadRadioList: name, ModelInfo (decimal), firmware minor revision of the
# 37 type (fwrev 37.RR) and of the 52 type (fwrev 52.RR).
CATALOGUE="
ALLARIA-147D                  4  01  01
ALLARIA-147M                 20  01  01
ALLARIA-447D                  5  01  01
ALLARIA-147D-A              132  01  01
ALLARIA-147M-A              148  01  01
ALLARIA-447D-A              133  01  01
ALLARIA-147D-CANADA          68  01  01
ALLARIA-447D-CANADA          69  01  01
ALLARIA-447D-CANADA-GMRS     37  06  06
ALLARIA-447D-A-CANADA-GMRS  165  06  06
ALLARIA-147D-A-CANADA       196  01  01
ALLARIA-447D-A-CANADA       197  01  01
PBS-147D                      0  01  01
PBS-147M                     16  01  01
PBS-447D                      1  01  01
PBS-147D-CANADA              64  01  01
PBS-447D-CANADA              65  01  01
PBS-447D-CANADA-GMRS         33  01  01
NRB-147D                      8  01  01
NRB-147M                     24  01  01
NRB-447D                      9  01  01
R-147                         2  04  01
R-147M                       18  04  01
R-447                         3  04  01
R-147-CANADA                 66  04  01
R-447-CANADA                 67  04  01
"

NAME=${MODEL%-52}
TT=37
[ "$NAME" != "$MODEL" ] && TT=52
read -r INFO RR37 RR52 <<< "$(awk -v n="$NAME" '$1 == n { print $2, $3, $4 }' <<< "$CATALOGUE")"
if [ -z "$INFO" ]; then
    echo "Unknown model $MODEL. Known (add -52 for the 52 type):" $(awk '{ print $1 }' <<< "$CATALOGUE") >&2
    exit 1
fi
MM=$(printf '%02X' "$INFO")
RR=$RR37
[ $TT = 52 ] && RR=$RR52
if [ ! -f "$IMAGE" ]; then
    echo "No image file $IMAGE" >&2
    exit 1
fi

# Build.
gcc -shared -fPIC -O2 -o stubs/modemlines/libmodemlines.so stubs/modemlines/modemlines.c -ldl
dotnet build stubs/RadioStandIn/RadioStandIn.vbproj -c Release -nologo -v q
[ "$NO_PROGRAM" = 1 ] || dotnet build src/DRADAFEN.vbproj -c Release -nologo -v q

# Run folder with a copy of the image; the first COMn (n >= 5) not in use there is the port.
mkdir -p run
cp "$IMAGE" run/
N=5
while [ -e run/COM$N ]; do N=$((N + 1)); done
rm -f run/COM$N     # a link left behind by an earlier run whose pseudo-terminal is gone

STANDIN="mono $ROOT/stubs/RadioStandIn/bin/Release/net48/RadioStandIn.exe --image $(basename "$IMAGE") --type $TT --model $MM --rev $RR --port COM$N"
(cd run && exec socat PTY,link=COM$N,raw,echo=0 EXEC:"$STANDIN") &
SOCAT=$!
XVFB=
cleanup() {
    kill $SOCAT 2>/dev/null || true     # socat passes SIGTERM on to the stand-in
    wait $SOCAT 2>/dev/null || true
    [ -z "$XVFB" ] || kill $XVFB 2>/dev/null || true
    # In case the stand-in could not remove its line from the device list itself.
    sleep 0.5
    [ ! -f run/wmi_devices.txt ] || sed -i "/(COM$N)/d" run/wmi_devices.txt
    [ -s run/wmi_devices.txt ] || rm -f run/wmi_devices.txt
}
trap cleanup EXIT
trap 'exit 130' INT TERM

for i in $(seq 50); do [ -e run/COM$N ] && break; sleep 0.1; done
if [ ! -e run/COM$N ]; then
    echo "socat did not make run/COM$N" >&2
    exit 1
fi
echo "Radio stand-in $MODEL (type $TT, model $MM, rev $RR) on run/COM$N with image run/$(basename "$IMAGE")"

if [ "$NO_PROGRAM" = 1 ]; then
    echo "NO_PROGRAM=1: press Ctrl-C to stop the stand-in."
    wait $SOCAT
    exit 0
fi

stubs/printer.sh

# No display: use a virtual one on :57, started here unless one is already running there.
if [ -z "$DISPLAY" ]; then
    export DISPLAY=:57
    if [ ! -e /tmp/.X57-lock ]; then
        Xvfb :57 -screen 0 1280x1024x24 2>/dev/null &
        XVFB=$!
        sleep 1
    fi
fi
(cd run && MONO_IOMAP=all LD_PRELOAD=$ROOT/stubs/modemlines/libmodemlines.so mono "$ROOT/src/bin/Release/net48/DRADAFEN.exe")
