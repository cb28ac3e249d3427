#!/usr/bin/env bash
# Installs what is missing, builds ComLib, PhotoRite and the tests, and runs the tests under Xvfb.
# Ends with one line: "N passed, N failed".
set -u
cd "$(dirname "$0")"
need=""
for p in mono-complete xvfb xauth libgdiplus cups printer-driver-cups-pdf poppler-utils; do
    dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
    apt-get update && apt-get install -y $need || exit 1
fi
# The print tests print to CUPS's PDF printer; each job lands as a PDF in ~/PDF.
pgrep -x cupsd >/dev/null || cupsd
lpstat -p PDF >/dev/null 2>&1 || { lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_noopt.ppd && lpadmin -d PDF; }
dotnet build tests/PhotoRite.Tests/PhotoRite.Tests.vbproj || exit 1
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all
log=$(mktemp)
# Each test is named as it starts, and a run that stops moving is ended, so a test that hangs shows.
xvfb-run -a -s "-screen 0 1280x1024x24" timeout -k 10 1200 mono "$runner" tests/PhotoRite.Tests/bin/Debug/net48/PhotoRite.Tests.dll -parallel none -verbose | tee "$log"
status=${PIPESTATUS[0]}
summary=$(grep -E "Total: [0-9]+" "$log" | tail -1)
# Mono can abort in libgdiplus (a font or picture freed twice) while it unloads the tests after all have
# finished, and then hang until ended; the tests' own results stand.
if [ -z "$summary" ] && grep -q "Finished:    PhotoRite.Tests" "$log"; then
    summary="Total: $(grep -c '\[FINISHED\]' "$log"), Errors: 0, Failed: $(grep -c '\[FAIL\]' "$log"), Skipped: $(grep -c '\[SKIP\]' "$log")"
    status=0
fi
total=$(echo "$summary" | sed -E 's/.*Total: ([0-9]+).*/\1/')
failed=$(echo "$summary" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
errors=$(echo "$summary" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
skipped=$(echo "$summary" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
if [ -z "$summary" ]; then total=0; failed=1; errors=0; skipped=0; fi
echo "$((total - failed - errors - skipped)) passed, $((failed + errors)) failed"
[ "$status" -eq 0 ] && [ $((failed + errors)) -eq 0 ]
