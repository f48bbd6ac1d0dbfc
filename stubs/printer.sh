#!/bin/sh
# Stand-in for a printer: Debian's CUPS with the CUPS-PDF driver as the default printer "PDF".
# Whatever the program prints lands as a PDF in ~/PDF. Needs cups and printer-driver-cups-pdf.
# Starts cupsd while the scheduler is down and no live one (a dead, unreaped one does not count) is on its way.
for i in 1 2 3 4 5 6 7 8 9 10 11 12 13 14 15 16 17 18 19 20; do
    lpstat -r 2>/dev/null | grep -q "is running" && break
    pgrep -r R,S,D -x cupsd > /dev/null || cupsd
    sleep 1
done
lpstat -r || tail -3 /var/log/cups/error_log
if ! lpstat -p PDF > /dev/null 2>&1; then
    lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
fi
lpadmin -d PDF
