#!/bin/bash
# Stand-in for the printer: Debian's CUPS with its PDF printer (packages cups and
# printer-driver-cups-pdf). Starts cupsd where none runs (there is no systemd here) and sets up
# the queue PDF as the default printer. cups-pdf writes each job as a PDF into ~/PDF of the user
# who printed (the home directory from the password database, so /root/PDF for root).
set -euo pipefail
if ! lpstat -r 2>/dev/null | grep -q "is running"; then
    cupsd
    for i in $(seq 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
fi
if ! lpstat -p PDF >/dev/null 2>&1; then
    lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
fi
lpadmin -d PDF
lpstat -d
