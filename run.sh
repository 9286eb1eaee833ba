#!/usr/bin/env bash
# ./run.sh test   installs what ZalvaRel needs, starts Xvfb and CUPS, builds and runs the tests.
# ./run.sh start  builds ZalvaRel and starts it on the current DISPLAY.
set -euo pipefail
cd "$(dirname "$0")"
root=$PWD
sudo=; [ "$(id -u)" = 0 ] || sudo=sudo

# Debian's Mono with Windows Forms (mono-devel holds the assemblies the test host loads), Xvfb,
# and CUPS with its PDF printer, which stands in for a real printer.
missing=
for p in mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-configuration4.0-cil xvfb cups printer-driver-cups-pdf; do
    dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"
done
if [ -n "$missing" ]; then
    $sudo apt-get update
    $sudo env DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $missing
fi

lpstat -r 2>/dev/null | grep -q "scheduler is running" || $sudo cupsd
for _ in $(seq 50); do lpstat -r 2>/dev/null | grep -q "scheduler is running" && break; sleep 0.2; done
if ! lpstat -p PDF >/dev/null 2>&1; then
    $sudo lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
    $sudo lpadmin -d PDF
fi
export MONO_IOMAP=all

case "${1:-}" in
test)
    if ! pgrep -f 'Xvfb :99' >/dev/null; then
        rm -f /tmp/.X99-lock /tmp/.X11-unix/X99
        Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
        for _ in $(seq 50); do [ -e /tmp/.X11-unix/X99 ] && break; sleep 0.2; done
    fi
    dotnet build tests/ZalvaRel.Tests.vbproj
    # A throwaway HOME keeps the user's settings and libraries out of the tests.
    HOME=$(mktemp -d) DOTNET_CLI_HOME=$HOME DISPLAY=:99 dotnet test tests/ZalvaRel.Tests.vbproj --no-build
    ;;
start)
    dotnet build src/ZalvaRel.vbproj
    # The starter library goes where the program looks for it when none is there yet.
    if [ ! -e "$HOME/ZalvaRel/Calculator.CYREVIOConductorLibrary" ]; then
        mkdir -p "$HOME/ZalvaRel"
        cp src/Data/Calculator.CYREVIOConductorLibrary "$HOME/ZalvaRel/"
    fi
    cd src/bin/Debug/net48
    exec mono ZalvaRel.exe
    ;;
*)
    echo "usage: ./run.sh test|start" >&2
    exit 2
    ;;
esac
