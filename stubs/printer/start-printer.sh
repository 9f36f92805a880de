#!/bin/sh
# Stand-in printer for the suite: CUPS with a cups-pdf queue "PDF" as the default printer, so that
# Mono's print preview has a printer to lay the pages out for and a print lands as a PDF in ~/PDF.
pgrep -x cupsd > /dev/null || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r > /dev/null 2>&1 && break; sleep 1; done
lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
