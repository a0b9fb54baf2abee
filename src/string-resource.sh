#!/bin/sh
# Writes the page's string resource, the HTML in $1, as the Win32 resource file $2 that vbc embeds
# in App.dll: an empty entry, then one entry of type 0xEBB, id 101, language 0, holding the bytes.
set -e
le32() { printf "$(printf '\\%03o\\%03o\\%03o\\%03o' $(($1 & 255)) $(($1 >> 8 & 255)) $(($1 >> 16 & 255)) $(($1 >> 24 & 255)))"; }
{
  # Each header: data size, header size 32, type, name, data version, flags and language, version, characteristics.
  le32 0; le32 32; printf '\377\377\000\000\377\377\000\000'; le32 0; le32 0; le32 0; le32 0
  le32 "$(wc -c < "$1")"; le32 32; printf '\377\377\273\016\377\377\145\000'; le32 0; printf '\060\000\000\000'; le32 0; le32 0
  cat "$1"
} > "$2"
