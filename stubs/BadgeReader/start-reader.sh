#!/bin/bash
# Starts the badge reader stand-in: a pty pair made by socat, one end linked as COM1 in the
# program's working directory, the reader simulator (BadgeReader.exe) on the other end.
# Usage: start-reader.sh WORKDIR [SERIAL COLOUR TYPE [SIGNATURE]]
#   WORKDIR  the program's working directory (Mono opens PortName "COM1" as ./COM1)
#   card     e.g. 0A1B2C3D 5 3 CALRAVIACA; none given: no card in the field
# Prints one line a variable, "export NAME='value'", to eval (or parse, from a test):
#   BADGE_SHIM        the pty shim: LD_PRELOAD of the program's mono only (harmless elsewhere: it
#                     acts only where the real ioctl refuses a modem-line request on a tty)
#   BADGE_WORKDIR     the folder holding the COM1 link: the program's working directory
#   BADGE_CARD        the card file: rewrite it to put another card in the field, empty it to take
#                     the card away (read again at every frame)
#   BADGE_READER_LOG  the frames the simulator received and sent
#   BADGE_READER_PIDS socat and the simulator, to kill when done (socat then removes COM1)
# Example:
#   eval "$(stubs/BadgeReader/start-reader.sh src/bin/Debug/net48 0A1B2C3D 5 3 CALRAVIACA)"
#   (cd "$BADGE_WORKDIR" && LD_PRELOAD=$BADGE_SHIM MONO_IOMAP=all mono AlreRia.exe)
#   kill $BADGE_READER_PIDS
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
WORK=$(cd "$1" && pwd); shift
OUT=$HERE/bin
EXE=$OUT/Debug/net48/BadgeReader.exe
mkdir -p "$OUT"
if [ ! -f "$OUT/ptyshim.so" ] || [ "$HERE/ptyshim.c" -nt "$OUT/ptyshim.so" ]; then
   gcc -shared -fPIC -O2 -o "$OUT/ptyshim.so" "$HERE/ptyshim.c" -ldl
fi
if [ ! -f "$EXE" ] || [ "$HERE/BadgeReader.vb" -nt "$EXE" ]; then
   dotnet build "$HERE/BadgeReader.vbproj" -nologo >"$OUT/build.log" 2>&1 || { cat "$OUT/build.log" >&2; exit 1; }
fi
STATE=$(mktemp -d /tmp/badgereader.XXXXXX)
echo "$*" > "$STATE/card.txt"
rm -f "$WORK/COM1"
socat pty,raw,echo=0,link="$WORK/COM1" pty,raw,echo=0,link="$STATE/reader" >"$STATE/socat.log" 2>&1 &
SOCAT=$!
for i in $(seq 50); do [ -e "$STATE/reader" ] && [ -e "$WORK/COM1" ] && break; sleep 0.1; done
mono "$EXE" "$STATE/reader" "$STATE/card.txt" >"$STATE/reader.log" 2>&1 &
SIM=$!
echo "$SOCAT $SIM" > "$STATE/pids"
echo "export BADGE_SHIM='$OUT/ptyshim.so'"
echo "export BADGE_WORKDIR='$WORK'"
echo "export BADGE_CARD='$STATE/card.txt'"
echo "export BADGE_READER_LOG='$STATE/reader.log'"
echo "export BADGE_READER_PIDS='$SOCAT $SIM'"
