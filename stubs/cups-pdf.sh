#!/bin/sh
# Printer stand-in for the tests: CUPS with the cups-pdf backend, which writes each job as a PDF.
# Queue PDF (the default) writes to $HOME/PDF and queue PDF2 to $HOME/PDF2, as
# <title>-job_<id>.pdf. Needs root and the packages cups and printer-driver-cups-pdf. Safe to rerun.
# Paper is ANSI C (17x22 in): Mono draws a page's 1/100-inch units as points (1/72 in), so the
# program's A4 layout (820 x 1100 units) only fits on a sheet of at least 820 x 1100 points, and
# CSheet is the smallest size that Mono's paper-name lookup accepts (A3 silently falls back to A4).
set -e
for Q in PDF PDF2; do
    sed -e "s|^#\{0,1\}Out .*|Out \${HOME}/$Q|" -e 's|^#\{0,1\}Label .*|Label 2|' \
        /etc/cups/cups-pdf.conf > /etc/cups/cups-pdf-$Q.conf
done
printf 'Dest PDF PageSize=CSheet\nDest PDF2 PageSize=CSheet\n' > /etc/cups/lpoptions
until LC_ALL=C lpstat -r | grep -qx 'scheduler is running'; do
    pgrep -x cupsd >/dev/null || cupsd; sleep 0.2
done
for Q in PDF PDF2; do lpadmin -p $Q -E -v cups-pdf:/$Q -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd; done
lpadmin -d PDF
until lpstat -a PDF PDF2 >/dev/null 2>&1; do sleep 0.2; done
