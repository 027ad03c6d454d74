#!/usr/bin/env bash
# Stand-in for a printer: CUPS with the CUPS-PDF printer "PDF", made the default printer.
# A printed page appears as a PDF file in $HOME/PDF. Safe to run again.
# The scheduler is started once no other one is left (one that is still ending is waited for).
for i in $(seq 1 60); do
  lpstat -r 2>/dev/null | grep -q "is running" && break
  pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
  sleep 0.5
done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpoptions -d PDF >/dev/null && exit 0
tail -20 /var/log/cups/error_log >&2
exit 1
