#!/usr/bin/env bash
# Starts PhotoRite here: installs what is missing, builds, sets up the PDF printer, starts the
# stand-ins for the vendor's services on 127.0.0.1, points the program's settings at them and runs
# the program (under a new Xvfb display with a window manager when none is set; PHOTORITE_DISPLAY
# picks its number).
set -u
cd "$(dirname "$0")"
need=""
for p in mono-complete xvfb xauth libgdiplus cups printer-driver-cups-pdf matchbox-window-manager fonts-wqy-microhei; do
    dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
    apt-get update && apt-get install -y $need || exit 1
fi
pgrep -x cupsd >/dev/null || cupsd
lpstat -p PDF >/dev/null 2>&1 || { lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_noopt.ppd && lpadmin -d PDF; }
for p in PhotoRite/src/PhotoRite.vbproj stubs/GalleryService/GalleryService.vbproj stubs/ReferralService/ReferralService.vbproj; do
    dotnet build -v q "$p" || exit 1
done
data="${HOME}/.photorite-standins"
mkdir -p "$data"
mono stubs/GalleryService/bin/Debug/net48/GalleryService.exe 8765 "$data/gallery" &
mono stubs/ReferralService/bin/Debug/net48/ReferralService.exe 8766 &
config=PhotoRite/src/bin/Debug/net48/PhotoRite.exe.config
sed -i -E 's#(key="Gallery(Service|Upload)URL" value=")[^"]*#\1http://127.0.0.1:8765/album_remote.php#;
           s#(key="ReferralServiceURL" value=")[^"]*#\1http://127.0.0.1:8766/registration/PhotoRiteFXReferral.aspx#;
           s#(key="RegistrationServiceURL" value=")[^"]*#\1http://127.0.0.1:8766/registration/PhotoRiteFXRegistration.aspx#' "$config"
if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=":${PHOTORITE_DISPLAY:-77}"
    Xvfb "$DISPLAY" -screen 0 1280x1024x24 >/dev/null 2>&1 &
    sleep 1
    # A window manager gives the windows their title bars and close boxes.
    matchbox-window-manager -use_titlebar yes >/dev/null 2>&1 &
fi
MONO_IOMAP=all mono PhotoRite/src/bin/Debug/net48/PhotoRite.exe "$@"
status=$?
kill $(jobs -p) 2>/dev/null
exit $status
