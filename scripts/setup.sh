#!/usr/bin/env bash
# Installs what this machine lacks from Debian's packages (idempotent).
set -e
PKGS="mono-complete xvfb xauth fonts-nanum mariadb-server imagemagick xdotool socat python3-pyftpdlib cups printer-driver-cups-pdf poppler-utils python3-aiosmtpd xclip"
missing=""
for p in $PKGS; do dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"; done
if [ -n "$missing" ]; then
  export DEBIAN_FRONTEND=noninteractive
  apt-get update -qq
  apt-get install -y -qq $missing >/dev/null
fi
