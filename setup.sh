#!/bin/bash
# Installs what SistemaTiempos needs on Debian (Mono with Windows Forms, libgdiplus, a virtual
# display, SQLite) and starts the printer stand-in: CUPS with a queue "PDF" that writes each
# printed ticket as a PDF into ~/PDF.
set -e
need=(mono-devel libmono-system-windows-forms4.0-cil libgdiplus xvfb xauth sqlite3 cups printer-driver-cups-pdf)
if ! dpkg -s "${need[@]}" >/dev/null 2>&1; then
    apt-get update -q
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q "${need[@]}"
fi
lpstat -r 2>/dev/null | grep -qx "scheduler is running" || cupsd
for i in $(seq 40); do lpstat -r 2>/dev/null | grep -qx "scheduler is running" && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
