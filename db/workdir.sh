#!/bin/bash
# Prepares a working folder with the files the program reads, under the names the code uses.
# On Linux a name with backslashes is a plain file name: "c:\evrevo\key.txt" is one file here.
# Usage: db/workdir.sh FOLDER
set -e
ASSETS="$(cd "$(dirname "$0")/../assets" && pwd)"
mkdir -p "$1"
cd "$1"
echo -n "1001" > 'c:\evrevo\key.txt'
for f in 'c:\evrevo\logo.jpg' 'c:\evrevo\qrpix.jpg' 'c:\Evrevo\img_espera.jpg' 'c:\Evrevo\img_recusado.jpg' \
         'c:\Evrevo\img_preparo.jpg' 'c:\Evrevo\img_Transporte.jpg' 'c:\Evrevo\img_Finalizado.jpg'; do
  cp "$ASSETS/branco.jpg" "$f"
done
cp "$ASSETS/silencio.wav" 'c:\evrevo\som.wav'
