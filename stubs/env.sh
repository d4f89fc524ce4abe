# Sourced by start.sh and test.sh: builds and starts the stand-ins (web server, mail receiver,
# printer, X display) and sets the environment the program runs in. Helpers it starts are stopped
# when the calling script exits. RUN is the folder to start the program from: it holds the `C:`
# folder that stands in for the Windows drive.
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
RUN="$ROOT/run"
WEB_PORT=8089
MAIL_PORT=2525
HELPERS=()
trap 'kill "${HELPERS[@]}" 2>/dev/null; wait' EXIT

export ROOT RUN
mkdir -p "$RUN/C:/Windows/Temp" "$RUN/mail/new" "$RUN/mail/cur" "$RUN/mail/tmp"
ln -sfn Windows "$RUN/C:/WINDOWS"
[ -f "$RUN/winpath.so" ] || gcc -shared -fPIC -o "$RUN/winpath.so" "$ROOT/stubs/winpath.c" -ldl
dotnet build -v q -nologo "$ROOT/stubs/WebServer/WebServer.vbproj" >/dev/null || exit 1

mono "$ROOT/stubs/WebServer/bin/Debug/net48/WebServer.exe" $WEB_PORT "$ROOT/stubs/www" & HELPERS+=($!)
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:$MAIL_PORT -c aiosmtpd.handlers.Mailbox "$RUN/mail" & HELPERS+=($!)
if [ -z "$DISPLAY" ]; then
    rm -f "$RUN/display"
    Xvfb -displayfd 3 -screen 0 1280x1024x24 3>"$RUN/display" >/dev/null 2>&1 & HELPERS+=($!)
    while [ ! -s "$RUN/display" ]; do sleep 0.2; done
    export DISPLAY=:$(cat "$RUN/display")
fi
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for i in $(seq 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF

export http_proxy=http://127.0.0.1:$WEB_PORT
export MONO_IOMAP=all
export MONO_REGISTRY_PATH="$ROOT/stubs/registry"
export LD_PRELOAD="$RUN/winpath.so"
for port in $WEB_PORT $MAIL_PORT; do
    for i in $(seq 100); do (echo > /dev/tcp/127.0.0.1/$port) 2>/dev/null && break; sleep 0.2; done
done
