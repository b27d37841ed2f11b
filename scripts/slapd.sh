#!/bin/bash
# Starts the directory stand-in (Debian's slapd, stubs/ldap/) on 127.0.0.1:${LDAP_PORT:-389}
# with its data in ${LDAP_DIR:-/tmp/security-slapd}; the first start loads stubs/ldap/seed.ldif
# (remove that folder to load it again). Run as root (port 389).
# Usage: scripts/slapd.sh start|stop
set -e
DIR=${LDAP_DIR:-/tmp/security-slapd}; PORT=${LDAP_PORT:-389}
ROOT=$(cd "$(dirname "$0")/.." && pwd)
STUBS=$ROOT/stubs/ldap
case "$1" in
start)
  if [ -f "$DIR/slapd.pid" ] && kill -0 "$(cat "$DIR/slapd.pid")" 2>/dev/null; then
    echo "slapd already running (pid $(cat "$DIR/slapd.pid"))"; exit 0
  fi
  mkdir -p "$DIR"
  sed -e "s#@DIR@#$DIR#g" -e "s#@STUBS@#$STUBS#g" "$STUBS/slapd.conf" >"$DIR/slapd.conf"
  if [ ! -d "$DIR/data" ]; then
    mkdir -p "$DIR/data"
    slapadd -q -f "$DIR/slapd.conf" -l "$STUBS/seed.ldif" || { rm -rf "$DIR/data"; exit 1; }
  fi
  slapd -f "$DIR/slapd.conf" -h "ldap://127.0.0.1:$PORT/"
  for i in $(seq 40); do ldapsearch -x -H "ldap://127.0.0.1:$PORT" -b "" -s base >/dev/null 2>&1 && break; sleep 0.25; done
  # Mono resolves this machine's own host name to its network address, not 127.0.0.1.
  echo "slapd on ldap://127.0.0.1:$PORT (base DC=limitlogins,DC=local); domain name for the programs: localhost" ;;
stop)
  if [ -f "$DIR/slapd.pid" ]; then
    kill "$(cat "$DIR/slapd.pid")" 2>/dev/null || rm -f "$DIR/slapd.pid"
    for i in $(seq 40); do [ -f "$DIR/slapd.pid" ] || break; sleep 0.25; done
  fi ;;
*) echo "Usage: $0 start|stop"; exit 1 ;;
esac
