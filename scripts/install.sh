#!/bin/bash
# Installs what building and running the program needs on a new machine: the dotnet SDK is the
# machine's own; Mono, its Windows Forms/Data/Xml/Configuration/Drawing libraries, the CJK
# encodings (Shift-JIS), libgdiplus, Xvfb and a Japanese font come from Debian's packages.
set -e
PKGS="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-data4.0-cil libmono-system-xml4.0-cil
 libmono-system-xml-linq4.0-cil libmono-system-configuration4.0-cil libmono-system-drawing4.0-cil libmono-i18n-cjk4.0-cil libgdiplus xvfb xauth
 fonts-ipafont-gothic"
missing=$(for p in $PKGS; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
