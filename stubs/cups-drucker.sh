#!/usr/bin/env bash
# Stand-in für den Drucker (ein Gerät): ein lokaler CUPS-Server mit der Standard-Warteschlange
# PolynomDrucker, die jeden Druckauftrag in die Datei /tmp/polynom-drucker/auftrag.prn schreibt.
# Vor dem Programm (und vor den Tests) als root ausführen: bash stubs/cups-drucker.sh
set -e
ordner=/tmp/polynom-drucker
command -v cupsd >/dev/null || { apt-get update -q; DEBIAN_FRONTEND=noninteractive apt-get install -y -q cups; }
if ! grep -q '^FileDevice Yes' /etc/cups/cups-files.conf; then
  echo 'FileDevice Yes' >> /etc/cups/cups-files.conf
  pkill -x cupsd && sleep 1 || true
fi
mkdir -p "$ordner" && chmod 1777 "$ordner"
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 1 40); do lpstat -r 2>/dev/null | grep -q 'is running' && break; sleep 0.5; done
# eine Warteschlange ohne Treiber (raw) schreibt nicht in Dateien: allgemeiner PostScript-Treiber
lpadmin -p PolynomDrucker -E -v "file://$ordner/auftrag.prn" -m drv:///sample.drv/generic.ppd
lpadmin -d PolynomDrucker
echo "Drucker PolynomDrucker: Aufträge gehen nach $ordner/auftrag.prn"
