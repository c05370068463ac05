#!/bin/sh
# Stand-in printer: makes sure CUPS runs and has a default printer. With none installed it adds
# the queue "PDF" from Debian's cups-pdf, which writes each printed page as a PDF to ~/PDF/.
pgrep -x cupsd >/dev/null || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r >/dev/null 2>&1 && break; sleep 0.5; done
if ! lpstat -d 2>/dev/null | grep -q ': '; then
    lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
    lpadmin -d PDF
fi
