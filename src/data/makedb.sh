#!/bin/sh
# Builds the program's database at $1: the schema beside this script, then every verse of
# Debian's bible-kjv-text in Bible order (book number, book name, chapter, verse, text).
set -e
rm -f "$1.tmp"
sqlite3 "$1.tmp" < "$(dirname "$0")/schema.sql"
bible -l100000 gen1:1-rev22:21 | awk '
    NF == 0 { next }
    /^[^ ]/ { chapter = $NF; $NF = ""; sub(/ $/, ""); if ($0 != name) { name = $0; book++ }; next }
    { verse = $1; sub(/^ *[0-9]+ /, ""); print book "\t" name "\t" chapter "\t" verse "\t" $0 }' \
    | sqlite3 "$1.tmp" ".mode tabs" ".import /dev/stdin BibleTable"
mv "$1.tmp" "$1"
