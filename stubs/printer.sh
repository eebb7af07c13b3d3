#!/bin/sh
# Stand-in for a printer (a device): starts the CUPS server and adds a cups-pdf printer named PDF
# as the default. Printed pages land as PDF files in ~/PDF. Needs the Debian packages cups and
# printer-driver-cups-pdf, and root.
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 30); do lpstat -r >/dev/null 2>&1 && break; sleep 1; done
lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E 2>/dev/null
lpadmin -d PDF
