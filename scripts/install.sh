#!/bin/bash
# Installs, on a fresh Debian machine (as root), the system packages the project needs. Idempotent:
# apt-get runs only when a package of the list is missing. Add a package by adding its name to PACKAGES.
set -e
PACKAGES="mono-complete xvfb xauth mariadb-server socat cups printer-driver-cups-pdf poppler-utils openssl ca-certificates-mono"
missing=""
for p in $PACKAGES; do
  dpkg-query -W -f='${Status}' "$p" 2>/dev/null | grep -q "install ok installed" || missing="$missing $p"
done
if [ -n "$missing" ]; then
  export DEBIAN_FRONTEND=noninteractive
  log=$(mktemp)
  echo "install.sh: installing$missing"
  { apt-get update -qq && apt-get install -y -qq $missing; } > "$log" 2>&1 || { cat "$log" >&2; rm -f "$log"; exit 1; }
  rm -f "$log"
fi
