#!/usr/bin/env bash
# Stand-in for a printer (not the program's code): a CUPS queue "PDF" that writes every print
# job as a PDF file (Debian's printer-driver-cups-pdf; the files land in /var/spool/cups-pdf/ or
# ~/PDF), made the default printer, so Mono's print preview and printing have a printer.
set -euo pipefail
missing=()
for p in cups printer-driver-cups-pdf; do
  dpkg -s "$p" >/dev/null 2>&1 || missing+=("$p")
done
if [ ${#missing[@]} -gt 0 ]; then
  apt-get update -qq </dev/null
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${missing[@]}" </dev/null
fi
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 1 20); do lpstat -r >/dev/null 2>&1 && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
