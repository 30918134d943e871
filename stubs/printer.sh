#!/usr/bin/env bash
# Stand-in for a printer: starts CUPS with a cups-pdf queue, PDF, as the default printer, so
# that Drucken has a printer to print on. Each job lands as a PDF file in $HOME/PDF.
set -e
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for i in $(seq 60); do lpstat -r >/dev/null 2>&1 && break; sleep 0.5; done
lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
