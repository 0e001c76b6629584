#!/bin/bash
# Stand-in for the ticket printer: Debian's CUPS with printer-driver-cups-pdf, as the queue
# TicketPrinter (also the default printer). Tickets, receipts, vouchers and printed reports come out
# as PDF files in ~/PDF of the user who prints.
set -e
if ! command -v cupsd >/dev/null || [ ! -e /usr/lib/cups/backend/cups-pdf ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y cups printer-driver-cups-pdf
fi
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
lpstat -p TicketPrinter >/dev/null 2>&1 || lpadmin -p TicketPrinter -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpadmin -d TicketPrinter
