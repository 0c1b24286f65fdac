#!/usr/bin/env bash
# Stand-in printer: there is no printer here, and Mono throws InvalidPrinterException without one
# (even for a preview). This sets up CUPS with the cups-pdf queue "PDF" as the default printer, so
# every page printed through PrintDocument lands as a PDF in ~/PDF. Run as root; safe to re-run.
set -e
need=()
for p in cups printer-driver-cups-pdf fonts-wqy-zenhei; do
  dpkg -s "$p" >/dev/null 2>&1 || need+=("$p")
done
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -q && DEBIAN_FRONTEND=noninteractive apt-get install -y -q "${need[@]}"
fi
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 1 20); do lpstat -r >/dev/null 2>&1 && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
