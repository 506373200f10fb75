#!/usr/bin/env bash
# Printer stand-in: a machine without a printer gets Debian's cups with a cups-pdf queue, "PDF",
# as its default printer, so each page the program prints lands as a PDF file in $HOME/PDF.
# It can be run again and again: it installs, starts and adds only what is missing.
set -eu
if ! dpkg -s cups printer-driver-cups-pdf > /dev/null 2>&1; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq cups printer-driver-cups-pdf > /dev/null
fi
pgrep -x cupsd > /dev/null || cupsd
for i in $(seq 1 50); do lpstat -r 2> /dev/null | grep -q "is running" && break; sleep 0.2; done
if ! lpstat -p PDF > /dev/null 2>&1; then
  lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
fi
lpadmin -d PDF
