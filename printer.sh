#!/usr/bin/env bash
# Sets up the printer that File > Print and Print Preview use here: CUPS with a cups-pdf queue
# named PDF as the default, so a print writes a PDF to ~/PDF. Needs root (cupsd).
pgrep -x cupsd >/dev/null || cupsd
until lpstat -r | grep -q "is running"; do sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpadmin -d PDF
