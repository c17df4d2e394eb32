#!/usr/bin/env bash
# Installs what building, testing and running WELTAVAN 7 need (Debian packages only).
# The .NET SDK (dotnet) is expected on the machine.
set -eu
pkgs="mono-devel xvfb xauth sqlcipher libsqlcipher0 poppler-utils xdg-utils"
missing=""
for p in $pkgs; do dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"; done
if [ -n "$missing" ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y $missing
fi
