#!/bin/bash
# Installs the Debian packages the programs and their tests need, when any is missing.
PKGS="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-ldap4.0-cil
 libmono-system-management4.0-cil xvfb xauth mariadb-server slapd ldap-utils python3"
missing=""
for p in $PKGS; do dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"; done
if [ -n "$missing" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
