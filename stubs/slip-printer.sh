#!/usr/bin/env bash
# Stand-in for the slip printer, a device that is not rebuilt here: a CUPS queue named as
# PRINTER_NAME in src/Form1.vb, whose device is the file /tmp/slip.ps, so that each job lands
# there as PostScript. Run it as root; it starts cupsd. lpadmin refuses a name with spaces, so
# the queue goes into printers.conf while cupsd is stopped. A raw queue (no PPD) writes nothing
# to a file device, so a three-line PPD makes it a PostScript queue.
set -e
name=$(sed -n 's/.*PRINTER_NAME As String = "\(.*\)"/\1/p' "$(dirname "$0")/../src/Form1.vb")
lpstat -p "$name" >/dev/null 2>&1 && exit 0
grep -q '^FileDevice Yes' /etc/cups/cups-files.conf || echo 'FileDevice Yes' >> /etc/cups/cups-files.conf
grep -qF "<Printer $name>" /etc/cups/printers.conf 2>/dev/null ||
  printf '<Printer %s>\nDeviceURI file:///tmp/slip.ps\nState Idle\nAccepting Yes\n</Printer>\n' "$name" >> /etc/cups/printers.conf
printf '*PPD-Adobe: "4.3"\n*ModelName: "Slip printer stand-in"\n*NickName: "Slip printer stand-in"\n' > "/etc/cups/ppd/$name.ppd"
cupsd
for _ in $(seq 50); do lpstat -p "$name" >/dev/null 2>&1 && exit 0; sleep 0.2; done
echo "slip-printer: cupsd does not list '$name'" >&2
exit 1
