#!/bin/sh
# Printer stand-in, not a printer: starts CUPS and adds the queue "PDF" of Debian's
# printer-driver-cups-pdf as the default printer, so that the print dialog and the print preview
# run. A printed report lands as a PDF file in the folder PDF in the printing user's home
# (/root/PDF for root). Run as root.
set -e
lpstat -r 2>/dev/null | grep -qx "scheduler is running" || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do
    lpstat -r 2>/dev/null | grep -qx "scheduler is running" && break
    sleep 1
done
lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
