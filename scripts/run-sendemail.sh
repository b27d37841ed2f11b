#!/bin/bash
# Runs SendEmail.exe from FOLDER (beside its Email.txt) as the client starts it, with an SMTP
# receiver on 127.0.0.1:25 (Python's smtpd) when none is listening.
FOLDER=${1:?usage: run-sendemail.sh FOLDER}
if ! (exec 3<>/dev/tcp/127.0.0.1/25) 2>/dev/null; then
  python3 -u -m smtpd -n -c DebuggingServer 127.0.0.1:25 2>/dev/null &
  RECEIVER=$!; sleep 1
fi
cd "$FOLDER" && MONO_IOMAP=all xvfb-run -a mono SendEmail.exe
cat SendEmail.log
[ -z "$RECEIVER" ] || { sleep 1; kill "$RECEIVER"; }
