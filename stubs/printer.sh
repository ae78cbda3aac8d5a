#!/bin/sh
# Stand-in for the user's printer: starts Debian's CUPS and makes its PDF printer (cups-pdf) the
# default queue, so that what TransData prints lands as a PDF in the folder that Out names in
# /etc/cups/cups-pdf.conf (${HOME}/PDF by default). Needs root and the Debian packages cups and
# printer-driver-cups-pdf.
set -e
pgrep -x cupsd >/dev/null || cupsd
i=0
until lpstat -r >/dev/null 2>&1; do
    i=$((i + 1)); [ $i -le 20 ] || { echo "cupsd did not start" >&2; exit 1; }
    sleep 0.5
done
lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
lpstat -d
