#!/usr/bin/env bash
# Builds Falcon_Vei and runs its tests on this machine. It first installs and starts what they
# need: Mono, MariaDB with db/falcon.sql loaded, Xvfb and xdotool, CUPS with its PDF printer
# (the stand-in for a real printer) and poppler's pdftotext.
set -euo pipefail
cd "$(dirname "$0")"
SUDO=""; [ "$(id -u)" = 0 ] || SUDO=sudo

export DEBIAN_FRONTEND=noninteractive
$SUDO apt-get update -qq
$SUDO apt-get install -y -qq mono-complete mariadb-server xvfb xdotool cups printer-driver-cups-pdf poppler-utils > /dev/null

$SUDO service mariadb start > /dev/null
$SUDO mysql < db/falcon.sql

$SUDO service cups start > /dev/null
for i in $(seq 30); do lpstat -r 2> /dev/null | grep -q "is running" && break; sleep 1; done
lpstat -p PDF > /dev/null 2>&1 || $SUDO lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
$SUDO lpadmin -d PDF

xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test tests/FalconVei.Tests
