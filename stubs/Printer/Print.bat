#!/bin/sh
# Stand-in for the command shell and the DOS printer. Print_Report (Common_Variable.vb) writes Print.Bat beside
# GalteLix.exe with a line "Type FILE > PRN" (or "Type FILE >\\server\printer") and starts Print.bat, which on
# Linux is this file. It carries out that line: FILE's text is appended to the spool file Spool/<target>.txt
# beside the program (Spool/PRN.txt, or Spool/server_printer.txt), where what would have been printed can be read.
here=$(cd "$(dirname "$0")" && pwd)
line=$(tr -d '\r' < "$here/Print.Bat" | grep -i '^Type ' | head -n 1)
file=$(printf '%s\n' "$line" | sed -e 's/^[Tt][Yy][Pp][Ee] *//' -e 's/ *>.*$//' | tr '\\' '/')
target=$(printf '%s\n' "$line" | sed -e 's/^[^>]*> *//' -e 's/ *$//' -e 's/^[\\\/]*//' | tr '\\/:' '___')
mkdir -p "$here/Spool"
cat "$file" >> "$here/Spool/${target:-PRN}.txt"
