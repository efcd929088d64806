#!/bin/bash
# Stand-in for the Windows PDF printer "CutePDF Writer" that the Exportálás buttons print to:
# a CUPS queue of that exact name on cups-pdf, which writes each job as a PDF into ~/PDF.
# lpadmin refuses a name with a space, so the queue is made as CutePDF_Writer and renamed in
# printers.conf while cupsd is stopped. A second queue, PDF, serves the Nyomtatás dialogs.
set -e
if ! command -v cupsd >/dev/null || [ ! -e /usr/lib/cups/backend/cups-pdf ]; then
  DEBIAN_FRONTEND=noninteractive apt-get install -y cups printer-driver-cups-pdf >/dev/null
fi
PPD=/usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
pkill -x cupsd 2>/dev/null && sleep 1 || true
cupsd
for i in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
if ! lpstat -p "CutePDF Writer" >/dev/null 2>&1; then
  lpadmin -p CutePDF_Writer -v cups-pdf:/ -E -P "$PPD"
  lpadmin -p PDF -v cups-pdf:/ -E -P "$PPD"
  lpadmin -d PDF
  pkill -x cupsd; sleep 1
  sed -i 's/^<Printer CutePDF_Writer>/<Printer CutePDF Writer>/' /etc/cups/printers.conf
  cp /etc/cups/ppd/CutePDF_Writer.ppd "/etc/cups/ppd/CutePDF Writer.ppd"
  cupsd
  for i in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
fi
lpstat -p
