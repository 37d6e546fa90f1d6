#!/bin/bash
# The printer stand-in: CUPS with one PDF queue (cups-pdf) per printer name the EPOS seeds
# (settings.Label_Printer_Name "ReceiptPrinter", Printers "KitchenPrinter1"; more names may be given
# as arguments). What a job prints lands as a PDF in run/printers/<queue>/. Receipts and kitchen
# tickets come through Mono's PrintDocument (PostScript -> PDF); RawPrinterHelper's raw bytes (ESC
# codes such as the cash-drawer kick) go to the same queue through `lp -o raw`.
# Needs cups and printer-driver-cups-pdf (scripts/install.sh). Idempotent; run as root.
set -e
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
PPD=/usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
if ! lpstat -r 2>/dev/null | grep -q "is running"; then
  cupsd
  for i in $(seq 1 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
fi
for q in ReceiptPrinter KitchenPrinter1 "$@"; do
  mkdir -p "$ROOT/run/printers/$q"
  # cups-pdf reads /etc/cups/cups-pdf-<queue>.conf for a device URI cups-pdf:/<queue>.
  printf 'Out %s\n' "$ROOT/run/printers/$q" > "/etc/cups/cups-pdf-$q.conf"
  if ! lpstat -p "$q" >/dev/null 2>&1; then
    lpadmin -p "$q" -E -v "cups-pdf:/$q" -P "$PPD" 2>/dev/null
  fi
done
