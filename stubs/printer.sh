#!/usr/bin/env bash
# Printer stand-in: Debian's cups with a cups-pdf queue "PDF" as the default printer, started
# without systemd (File > Print needs an installed printer for its page setup and preview).
set -eu
mkdir -p /run/cups
lpstat -r 2>/dev/null | grep -q "is running" || cupsd
for _ in $(seq 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
