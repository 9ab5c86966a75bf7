#!/bin/sh
# Stand-in for the printer, a device: Debian's CUPS with its cups-pdf virtual printer, made the
# default printer. Printed pages land as PDF files in $HOME/PDF (for root, /root/PDF).
set -e
if ! command -v cupsd >/dev/null || [ ! -x /usr/lib/cups/backend/cups-pdf ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends cups printer-driver-cups-pdf
fi
lpstat -r 2>/dev/null | grep -q "scheduler is running" || cupsd
for i in $(seq 1 30); do lpstat -r 2>/dev/null | grep -q "scheduler is running" && break; sleep 1; done
lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
lpstat -d
