#!/usr/bin/env bash
# Stand-in for a printer (a device): a CUPS queue on the cups-pdf backend, made the default, so that
# view's 列印 and 預覽列印 find a printer. Printed pages land as PDF files (in ~/PDF for root).
set -e
if ! dpkg -s cups printer-driver-cups-pdf >/dev/null 2>&1; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y cups printer-driver-cups-pdf
fi
pgrep -x cupsd >/dev/null || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r >/dev/null 2>&1 && break; sleep 1; done
lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
