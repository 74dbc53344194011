#!/bin/bash
# Stands in for a printer: starts CUPS and makes a cups-pdf queue "PDF" the default printer
# (Debian's cups and printer-driver-cups-pdf), so each page printed by the graph window or the
# report view comes out as a PDF in the user's ~/PDF. Run it once before printing.
set -e
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpoptions -d PDF >/dev/null
