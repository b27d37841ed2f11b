#!/bin/bash
# Starts the admin console the way its user does, under Xvfb, with MariaDB and the directory
# stand-in (stubs/ldap) running on this machine (started here when they are not).
ROOT=$(cd "$(dirname "$0")/.." && pwd)
(exec 3<>/dev/tcp/127.0.0.1/3306) 2>/dev/null || bash "$ROOT/scripts/mariadb.sh" start
(exec 3<>/dev/tcp/127.0.0.1/389) 2>/dev/null || bash "$ROOT/scripts/slapd.sh" start
export MONO_IOMAP=all PATH="$ROOT/stubs/bin:$PATH"
exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$ROOT/001_LimitLogins3/src/bin/Debug/net48/LimitLogins3.exe"
