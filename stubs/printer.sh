#!/bin/bash
# Stand-in printer: starts CUPS and adds a cups-pdf queue "PDF" as the default printer.
# Needs the Debian packages cups and printer-driver-cups-pdf (pdftotext: poppler-utils).
# Printouts land as PDFs in cups-pdf's folder: ${HOME}/PDF of the printing user (/root/PDF for root).
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 1 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
