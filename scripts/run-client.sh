#!/bin/bash
# Starts the client the way a logon does: Logins.exe from the share root the console built, as
# USER on computer COMPUTER (a separate host name, resolving to this machine, for this process
# only; needs root).
SHARE=${1:?usage: run-client.sh SHARE [USER] [COMPUTER]}; U=${2:-$USER}; C=${3:-$(hostname)}
ROOT=$(cd "$(dirname "$0")/.." && pwd)
export MONO_IOMAP=all PATH="$ROOT/stubs/bin:$PATH" USER="$U"
HOSTS=$(mktemp); cat /etc/hosts > "$HOSTS"; echo "127.0.0.1 $C" >> "$HOSTS"
cd "$SHARE" && exec unshare -u -m sh -c "hostname '$C'; mount --bind '$HOSTS' /etc/hosts; exec xvfb-run -a mono Logins.exe"
