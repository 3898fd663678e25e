#!/bin/bash
# Sourced by start.sh and test.sh: builds the drive-path stand-in and brings up what the program
# needs on this machine (hosts entries, the lab server stand-in, the CUPS PDF printer, fonts,
# Xvfb when there is no display). Expects TOP, WINROOT and LABROOT to be set by the caller.
set -e
SUDO=""
[ "$(id -u)" = 0 ] || SUDO=sudo

mkdir -p "$TOP/build"
gcc -shared -fPIC -O2 -Wno-deprecated-declarations -o "$TOP/build/winpath.so" \
    "$TOP/stubs/winpath/winpath.c" -ldl -lpthread

# The drive C: stand-in, with the data the program ships laid on it when missing.
mkdir -p "$WINROOT/c/flinkneo" "$WINROOT/c/windows"
for f in "$TOP"/src/flinkneo/*; do
    [ -e "$WINROOT/c/flinkneo/$(basename "$f")" ] || cp "$f" "$WINROOT/c/flinkneo/"
done
cp "$TOP/stubs/bin/explorer.exe" "$WINROOT/c/windows/explorer.exe"
export WINROOT PATH="$TOP/stubs/bin:$PATH"
mkdir -p "$HOME/Desktop"

# The lab's host names point at this machine.
for h in www.printserver.example printserver.example www.photolab.example photoserver.example; do
    grep -qE "^127\.0\.0\.1[[:space:]].*[[:space:]]$h([[:space:]]|\$)" /etc/hosts ||
        echo "127.0.0.1 $h" | $SUDO tee -a /etc/hosts >/dev/null
done

# The lab server stand-in over LABROOT (seeded when new); a running one is replaced.
if [ ! -d "$LABROOT/www" ]; then
    mkdir -p "$LABROOT"
    cp -r "$TOP/stubs/labserver/seed/." "$LABROOT/"
fi
LABPID=${LABPID:-/tmp/calbevo-labserver.pid}
if [ -f "$LABPID" ]; then
    $SUDO kill "$(cat "$LABPID")" 2>/dev/null || true
    sleep 1
fi
$SUDO /usr/bin/python3 "$TOP/stubs/labserver/labserver.py" --root "$LABROOT" > "$LABROOT.log" 2>&1 &
echo $! > "$LABPID"
for i in $(seq 50); do
    curl -s -o /dev/null http://www.printserver.example/site2/appli/upgrade.ini && break
    sleep 0.2
done

# The printer stand-in: CUPS with a cups-pdf printer named PDF as the default.
pgrep -x cupsd >/dev/null || $SUDO cupsd
for i in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 ||
    $SUDO lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
$SUDO lpadmin -d PDF

# Windows font names resolve to the IPA Japanese fonts.
export FONTCONFIG_FILE="$TOP/scripts/fonts.conf"

# Japanese culture, as on the shop's machines.
export LANG=ja_JP.UTF-8

if [ -z "$DISPLAY" ]; then
    Xvfb -displayfd 3 -screen 0 1280x1024x24 3>"$WINROOT/.display" >/dev/null 2>&1 &
    XVFB_PID=$!
    for i in $(seq 50); do [ -s "$WINROOT/.display" ] && break; sleep 0.1; done
    export DISPLAY=:$(cat "$WINROOT/.display")
fi
set +e
