#!/bin/sh
# Printer stand-in: this machine has no printer, and Mono's print preview needs one.
# Installs CUPS with a cups-pdf queue "PDF" (pages written as PDF files under ~/PDF or
# /var/spool/cups-pdf) and makes it the default printer. Does nothing when it is already there.
set -e
if ! command -v cupsd >/dev/null 2>&1 || [ ! -f /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd ]; then
    apt-get update -qq
    apt-get install -y -qq --no-install-recommends cups cups-pdf cups-client >/dev/null
fi
pgrep -r R,S,D -x cupsd >/dev/null 2>&1 || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r >/dev/null 2>&1 && break; sleep 1; done
if ! lpstat -p PDF >/dev/null 2>&1; then
    lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E
fi
lpadmin -d PDF
