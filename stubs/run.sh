#!/bin/bash
# Runs the program against the charger stand-in (stubs/charger), a plain stand-in for the charger
# device. Builds the serial-line shim (stubs/ptyshim.c, gcc) and the stand-in (dotnet build) into
# stubs/build/, makes a pseudo-terminal pair with socat (one end linked at the port the program
# lists, the other opened by the stand-in), starts the FTP stand-in if stubs/ftp/start.sh exists,
# the printer stand-in if its packages are there (Debian's cups-daemon with a cups-pdf queue, PDF,
# as the default printer; printer-driver-cups-pdf), then starts the program (mono, shim preloaded,
# the reader stand-in stubs/reader first on the PATH, working folder = its build output) and stops
# everything it started when the program ends.
#
#   stubs/run.sh [--port PATH] [stand-in options]    the program with the stand-in
#   stubs/run.sh --stand-in-only [--port PATH] [...] only the line and the stand-in, left running
#                                                    in the background; prints the port path
#   stubs/run.sh --stop [--port PATH]                stops what --stand-in-only started there
#   stubs/run.sh --build                             only builds the shim and the stand-in
#
# PATH defaults to /dev/ttyUSB0 (a name Mono's SerialPort.GetPortNames lists; needs root).
# Stand-in options (see stubs/charger/Charger.vb): --cells N, --slaves N, --safety-code N,
# --bad-crc N (the Nth status frame goes out once with a wrong CRC), --presets FILE (a .PB8/.LB8
# preset file as its starting presets). With the program, the stand-in starts with the shipped
# example presets and options (src/Factory Defaults/Factory Default User Presets.PB8 and
# Factory Default Options.8OP) unless --presets/--options is given; with --stand-in-only it keeps
# its own plain ones.
# The process that opens the port needs the shim: LD_PRELOAD=<repo>/stubs/build/ptyshim.so.
set -e

HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
ROOT="$(cd "$HERE/.." && pwd)"
BUILD="$HERE/build"
SHIM="$BUILD/ptyshim.so"
STANDIN="$BUILD/charger/Charger.exe"
PROGRAM_DIR="$ROOT/src/bin/Debug/net48"

MODE=run
PORT=/dev/ttyUSB0
ARGS=()
while [ $# -gt 0 ]; do
    case "$1" in
        --stand-in-only) MODE=line ;;
        --stop) MODE=stop ;;
        --build) MODE=build ;;
        --port) PORT="$2"; shift ;;
        *) ARGS+=("$1") ;;
    esac
    shift
done
STATE="$BUILD/line-$(basename "$PORT")"
if [ "$MODE" = run ] && [[ " ${ARGS[*]} " != *" --presets "* ]]; then
    ARGS+=(--presets "$ROOT/src/Factory Defaults/Factory Default User Presets.PB8")
fi
if [ "$MODE" = run ] && [[ " ${ARGS[*]} " != *" --options "* ]]; then
    ARGS+=(--options "$ROOT/src/Factory Defaults/Factory Default Options.8OP")
fi

stop_line() {
    local name
    for name in charger socat; do
        if [ -f "$STATE/$name.pid" ]; then
            kill "$(cat "$STATE/$name.pid")" 2>/dev/null || true
            rm -f "$STATE/$name.pid"
        fi
    done
    [ -L "$PORT" ] && rm -f "$PORT"
    rm -f "$STATE/device"
}

if [ "$MODE" = stop ]; then
    stop_line
    exit 0
fi

mkdir -p "$BUILD"
gcc -shared -fPIC -O2 -o "$SHIM" "$HERE/ptyshim.c" -ldl
dotnet build "$HERE/charger/Charger.vbproj" -nologo -v q > "$BUILD/charger-build.log" 2>&1 \
    || { cat "$BUILD/charger-build.log" >&2; exit 1; }
dotnet build "$HERE/reader/AcroRd32.vbproj" -nologo -v q > "$BUILD/reader-build.log" 2>&1 \
    || { cat "$BUILD/reader-build.log" >&2; exit 1; }
[ "$MODE" = build ] && exit 0

# The line: socat keeps both pseudo-terminals; the stand-in's end is linked in the state folder.
stop_line
mkdir -p "$STATE"
if [ -e "$PORT" ] && [ ! -L "$PORT" ]; then
    echo "run.sh: $PORT exists and is not a link; choose another --port" >&2
    exit 1
fi
rm -f "$PORT" "$STATE/device"
socat pty,raw,echo=0,link="$PORT" pty,raw,echo=0,link="$STATE/device" \
    < /dev/null > "$STATE/socat.log" 2>&1 &
echo $! > "$STATE/socat.pid"
for _ in $(seq 1 50); do
    [ -e "$PORT" ] && [ -e "$STATE/device" ] && break
    sleep 0.1
done
stty -F "$STATE/device" raw -echo 19200
mono "$STANDIN" "$STATE/device" "${ARGS[@]}" < /dev/null > "$STATE/charger.log" 2>&1 &
echo $! > "$STATE/charger.pid"
for _ in $(seq 1 100); do
    grep -q "charger stand-in on" "$STATE/charger.log" 2>/dev/null && break
    sleep 0.1
done

if [ "$MODE" = line ]; then
    echo "$PORT"
    exit 0
fi

FTP_STARTED=
CUPS_PID=
cleanup() {
    stop_line
    if [ -n "$FTP_STARTED" ] && [ -f "$HERE/ftp/stop.sh" ]; then bash "$HERE/ftp/stop.sh" || true; fi
    if [ -n "$CUPS_PID" ]; then kill "$CUPS_PID" 2>/dev/null || true; fi
}
trap cleanup EXIT
trap 'exit 130' INT TERM

# The FTP stand-in is stopped afterwards only if this script started it.
if [ -f "$HERE/ftp/start.sh" ] && ! (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null; then
    bash "$HERE/ftp/start.sh" && FTP_STARTED=1
fi

# The printer stand-in, stopped afterwards only if this script started cupsd.
PPD=/usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
if [ -x /usr/sbin/cupsd ] && [ -f "$PPD" ]; then
    if ! lpstat -r 2>/dev/null | grep -q "scheduler is running"; then
        /usr/sbin/cupsd -f < /dev/null > /dev/null 2>&1 &
        CUPS_PID=$!
        for _ in $(seq 1 50); do lpstat -r 2>/dev/null | grep -q "scheduler is running" && break; sleep 0.1; done
    fi
    lpstat -p PDF > /dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P "$PPD"
    lpoptions -d PDF > /dev/null
fi

dotnet build "$ROOT/src/NordaVo.vbproj" -nologo -v q
echo "charger stand-in on $PORT (log: $STATE/charger.log)"
cd "$PROGRAM_DIR"
# The reader stand-in (stubs/reader/AcroRd32.exe) answers the Help items.
PATH="$HERE/reader:$PATH" MONO_IOMAP=all LANG=en_US.UTF-8 LD_PRELOAD="$SHIM" mono NordaVo.exe
