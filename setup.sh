#!/bin/bash
# Installs what the project needs on Debian, as root; quick when all is there already.
set -e
cd "$(dirname "$0")"
packages="mono-devel libmono-system-windows-forms4.0-cil libgdiplus xvfb xauth gcc cups cups-client"
missing=$(for p in $packages; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y $missing
fi

# Windows Installer's stand-in, at the path HLSim's uninstall switch builds under Mono.
install -m 755 stubs/msiexec.exe /msiexec.exe

# The printer: a default CUPS queue whose device is a file, so what is printed can be read.
if ! grep -q '^FileDevice Yes' /etc/cups/cups-files.conf; then
    echo 'FileDevice Yes' >> /etc/cups/cups-files.conf
    pkill -HUP -x cupsd || true
fi
running() { lpstat -r | grep -q '^scheduler is running'; }
running || cupsd
for i in $(seq 50); do running && break; sleep 0.2; done
lpstat -p PrintFile >/dev/null 2>&1 ||
    lpadmin -p PrintFile -E -v file:///tmp/PrintFile.ps -m drv:///sample.drv/generic.ppd
lpadmin -d PrintFile
