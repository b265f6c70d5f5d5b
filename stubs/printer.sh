#!/bin/bash
# printer.sh - starts CUPS (if not running) with cups-pdf's PDF printer as the default printer,
# so Mono's printing finds a printer. Debian packages: cups, printer-driver-cups-pdf.
# cups-pdf writes each job to the folder set by "Out" in /etc/cups/cups-pdf.conf.
if ! lpstat -r 2>/dev/null | grep -q 'is running'; then
    cupsd
    for i in $(seq 50); do lpstat -r 2>/dev/null | grep -q 'is running' && break; sleep 0.1; done
fi
if ! lpstat -v PDF >/dev/null 2>&1; then
    lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
fi
[ "$(lpstat -d 2>/dev/null)" = "system default destination: PDF" ] || lpadmin -d PDF
