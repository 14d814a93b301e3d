#!/usr/bin/env bash
# Starts the menu program (README): builds it, lays the install tree 003_UIMenu/install into run/
# (settings and data already there are kept), puts the program into run/Kaigo_L/Application and
# starts it there on the display in $DISPLAY, with the stand-in host programs of stubs/host on PATH.
set -euo pipefail
cd "$(dirname "$0")"

dotnet build 003_UIMenu/src/UIMenu.vbproj
mkdir -p run
cp -rn 003_UIMenu/install/. run/
cp -r 003_UIMenu/src/bin/Debug/. run/Kaigo_L/Application/
# The transmission program beside the menu (kaigo_l.ini DensoApp) is the host stand-in.
mkdir -p run/Kaigo_D/Application
cp -n stubs/host/hostlog run/Kaigo_D/Application/Kaigo_D.exe
# The insurer ledger's page opener (kaigo_l.ini Browser) is the host stand-in, unless one is set:
# Mono cannot hand a page file to the system's default browser.
ini=run/Kaigo_L/Application/kaigo_l.ini
grep -q '^Browser=' "$ini" || sed -i "/^\[Setting\]/a Browser=$PWD/stubs/host/iexplore.exe,Internet Explorer" "$ini"

# Printing goes to the default printer: cups-pdf writes a PDF.
if ! lpstat -r 2>/dev/null | grep -q 'is running'; then
    (cupsd || /usr/sbin/cupsd) >/dev/null 2>&1 || true
fi

export PATH="$PATH:$PWD/stubs/host"
export KAIGO_HOST_LOG="$PWD/run/host.log"
export MONO_IOMAP=all
cd run/Kaigo_L/Application
exec mono UIMenu.exe
