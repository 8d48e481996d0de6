#!/bin/bash
# Makes (in the site folder given, default this one) a link for each extra spelling in spellings.txt ("canonical<TAB>other", paths relative to site/):
# Linux is case-sensitive and the code spells some pages and folders in several ways (DESIGN.md).
cd "${1:-$(dirname "$0")}"
while IFS=$'\t' read -r canonical other; do
  [ -z "$other" ] || ln -sfn "$(realpath -m --relative-to="$(dirname "$other")" "$canonical")" "$other"
done < spellings.txt
