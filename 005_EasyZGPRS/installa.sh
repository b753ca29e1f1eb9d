#!/bin/sh
# Installs the Easy Z-GPRS user folder that the program reads and never creates: the settings INI (Easy-Z-GPRS.ini)
# and the application templates (App/<type>/default, also copied to App/<type>), into ~/Dratefen/Easy-Z-GPRS
# (Environment.SpecialFolder.Personal is $HOME under Mono). Files already there are kept.
# GENERAL/UPDATE is pointed at the update-check stand-in stubs/update/005.xml when empty.
#   005_EasyZGPRS/installa.sh [DEST]
set -e
here=$(cd "$(dirname "$0")" && pwd)
dest=${1:-$HOME/Dratefen/Easy-Z-GPRS}
mkdir -p "$dest"
cp -rn "$here/Easy-Z-GPRS/." "$dest/"
for d in "$dest"/App/*/default; do cp -n "$d"/* "$(dirname "$d")/"; done
sed -i "s#^UPDATE=\$#UPDATE=$(dirname "$here")/stubs/update/005.xml#" "$dest/Easy-Z-GPRS.ini"
