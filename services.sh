#!/bin/bash
# Starts what the order desk reaches outside the program, on this machine (run as root):
# the push stand-in (stubs/push.sh), the mail server (stubs/mail.sh), CUPS with the cups-pdf
# printer as the default printer (receipts become PDFs in $HOME/PDF), ALSA's null device for
# the new-order sound and the updater stand-in (stubs/Atualiza), started from
# /Evrevo/atualiza.exe, where Mono looks for C:\Evrevo\atualiza.exe. Idempotent.
set -e
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive
need=""
command -v cupsd >/dev/null || need="$need cups"
[ -e /usr/lib/cups/backend/cups-pdf ] || need="$need printer-driver-cups-pdf"
command -v pdftotext >/dev/null || need="$need poppler-utils"
command -v ss >/dev/null || need="$need iproute2"
ls /usr/lib/x86_64-linux-gnu/libasound.so.2 >/dev/null 2>&1 || need="$need libasound2"
if [ -n "$need" ]; then
  apt-get update -qq
  apt-get install -y -qq $need >/dev/null
fi
[ -f /etc/asound.conf ] && grep -q "type null" /etc/asound.conf || echo 'pcm.!default { type null }' > /etc/asound.conf
if ! lpstat -r 2>/dev/null | grep -q "is running"; then
  service cups start >/dev/null 2>&1
  for i in $(seq 1 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
fi
if ! lpstat -d 2>/dev/null | grep -q "PDF"; then
  lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
  lpadmin -d PDF
  cupsenable PDF
  cupsaccept PDF
fi
# Mono hands a .NET program at that path to mono under its Windows name, which mono can't open:
# the path holds a script that starts the stand-in.
A=/var/tmp/evrevo/atualiza-bin/atualiza.exe
if [ ! -f $A ] || [ -n "$(find stubs/Atualiza -maxdepth 1 \( -name '*.vb' -o -name '*.vbproj' \) -newer $A)" ]; then
  dotnet build stubs/Atualiza/Atualiza.vbproj -o "$(dirname $A)" >/dev/null
  touch $A
fi
mkdir -p /Evrevo
printf '#!/bin/sh\nexec mono %s "$@"\n' $A > /Evrevo/atualiza.exe
chmod 755 /Evrevo/atualiza.exe
bash stubs/push.sh
bash stubs/mail.sh
