#!/usr/bin/env bash
# Writes the page's markup ($1, plain ASCII) as a Win32 .res file ($2): an empty 32-byte entry, then the markup as
# resource ID 101 of type RT_RCDATA, which the page class reads through ReadStringResource.
set -euo pipefail
size=$(stat -c %s "$1")
le32() { printf '\\x%02x\\x%02x\\x%02x\\x%02x' $(($1 & 255)) $(($1 >> 8 & 255)) $(($1 >> 16 & 255)) $(($1 >> 24 & 255)); }
{
    printf '\x00\x00\x00\x00\x20\x00\x00\x00\xff\xff\x00\x00\xff\xff\x00\x00'
    printf '\x00\x00\x00\x00\x00\x00\x00\x00\x00\x00\x00\x00\x00\x00\x00\x00'
    printf "$(le32 "$size")"'\x20\x00\x00\x00\xff\xff\x0a\x00\xff\xff\x65\x00'
    printf '\x00\x00\x00\x00\x30\x10\x00\x00\x00\x00\x00\x00\x00\x00\x00\x00'
    cat "$1"
    head -c $(((4 - size % 4) % 4)) /dev/zero
} > "$2"
