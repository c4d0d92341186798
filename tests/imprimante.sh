#!/usr/bin/env bash
# Imprimante des tests : démarre CUPS (cupsd) s'il ne tourne pas et installe la file PDF de cups-pdf
# comme imprimante par défaut (paquets Debian cups-daemon cups-client printer-driver-cups-pdf).
# Une impression y devient un PDF dans ~/PDF de l'utilisateur qui imprime (/root/PDF pour root).
# Se relance sans rien changer quand tout est déjà en place.
set -euo pipefail
if ! lpstat -r 2>/dev/null | grep -q "is running"; then
  mkdir -p /run/cups
  cupsd
  for i in $(seq 1 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
fi
lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E 2>&1 | grep -v "deprecated" || true
lpadmin -d PDF
lpstat -d
