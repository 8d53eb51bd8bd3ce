#!/bin/bash
# Stand-in printer, not a real device: CUPS with Debian's cups-pdf queue "PDF" as the default
# printer. Every print job lands as a PDF in $HOME/PDF/.
set -e
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 1 20); do lpstat -r 2>/dev/null | grep -q "scheduler is running" && break; sleep 0.5; done
lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
