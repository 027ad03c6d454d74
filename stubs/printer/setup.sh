#!/usr/bin/env bash
# Stand-in for a printer: CUPS with the CUPS-PDF printer "PDF", made the default printer.
# A printed page appears as a PDF file in $HOME/PDF. Safe to run again.
set -e
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for i in $(seq 1 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpoptions -d PDF >/dev/null
