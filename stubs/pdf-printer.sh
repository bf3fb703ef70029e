#!/usr/bin/env bash
# Stand-in for a printer: a PDF printer from Debian's packages, set up as the default queue.
# Jobs land as PDF files in ~/PDF.
set -euo pipefail
export DEBIAN_FRONTEND=noninteractive
apt-get install -y cups printer-driver-cups-pdf
# Pages keep the orientation they are printed in (Ghostscript would turn some of them by their text).
sed -i 's|^#GSCall \(.*\)-dAutoRotatePages=/PageByPage|GSCall \1-dAutoRotatePages=/None|' /etc/cups/cups-pdf.conf
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for i in $(seq 30); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
# PostScript goes to the backend as it is: pstops turned pages 2+ of a landscape job sideways (Mono
# asks for landscape on a portrait page size; the job's own first page sets the landscape size).
sed 's|^\*% cupsFilter:.*|*cupsFilter: "application/postscript 0 -"|' /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd >/tmp/CUPS-PDF.ppd
lpadmin -p PDF -v cups-pdf:/ -E -P /tmp/CUPS-PDF.ppd
lpadmin -d PDF
