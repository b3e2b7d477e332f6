#!/bin/bash
# start.sh - starts the stand-in for the actuator (Actuator.exe), for testing the program
# without hardware, on a pseudo-terminal that the program opens as its COM port.
#
#   bash stubs/actuator/start.sh <port path> <state file> [<out file>]
#   bash stubs/actuator/start.sh /tmp/ttyACT stubs/actuator/sample.state
#
# Builds Actuator.exe (dotnet build) and stubs/irda-lines/libirdalines.so (gcc) when missing
# or older than their sources, then runs socat in the FOREGROUND (exec; Ctrl-C or kill ends
# it and socat removes the link). For scripts, start it in the background and wait for the
# link plus a second for mono to start:
#   bash stubs/actuator/start.sh /tmp/ttyACT my.state /tmp/act.out & pid=$!
#   for i in $(seq 50); do [ -e /tmp/ttyACT ] && break; sleep 0.1; done; sleep 1
#   ... ; kill $pid
# Then set the program's COM setting to the port path (line COM=/tmp/ttyACT of its settings
# file; under Mono that is the file named 'share\smart.ini' in ~/.local, backslash included)
# and run it with
#   LD_PRELOAD=$PWD/stubs/irda-lines/libirdalines.so mono src/bin/Debug/net48/App.exe
# (Mono's SerialPort cannot set DTR/RTS on a pty without that library.)
# With <out file>, the stand-in writes its whole state there after every change.
# ACTUATOR_LOG=1 makes it log every frame to stderr. The state survives the program closing
# and reopening the port, but not a restart of this script (use the out file as next state).
set -e
here=$(cd "$(dirname "$0")" && pwd)
if [ $# -lt 2 ]; then
    echo "usage: $0 <port path> <state file> [<out file>]" >&2; exit 2
fi
port=$1
state=$(realpath "$2")
out=${3:+$(realpath -m "$3")}
for p in "$port" "$state" "$out"; do
    case $p in *[[:space:],:!\'\"]*)   # socat splits its address at these
        echo "$0: path must not contain blanks , : ! or quotes: $p" >&2; exit 2;; esac
done
[ -r "$state" ] || { echo "$0: cannot read state file $state" >&2; exit 2; }

exe=$here/bin/Debug/net48/Actuator.exe
if [ ! -f "$exe" ] || [ "$here/Actuator.vb" -nt "$exe" ] || [ "$here/Actuator.vbproj" -nt "$exe" ]; then
    dotnet build "$here/Actuator.vbproj" -nologo -v q >&2
fi
lib=$here/../irda-lines
if [ ! -f "$lib/libirdalines.so" ] || [ "$lib/irdalines.c" -nt "$lib/libirdalines.so" ]; then
    gcc -shared -fPIC -o "$lib/libirdalines.so" "$lib/irdalines.c" -ldl
fi

# pty side: raw, no echo (the program sets its own termios on open as well).
# EXEC side: socat's default socketpair on the child's stdin/stdout, which is binary-clean
# (tested with 0D 0A 11 13 03 1A 7F FF). Not ',nofork': then socat becomes mono and the link
# is left behind when it is killed; not 'pty' there either: nothing needs a tty on that side.
exec socat pty,raw,echo=0,link="$port" EXEC:"mono $exe $state${out:+ $out}"
