#!/usr/bin/env bash
# Builds and runs the tests: MariaDB started and loaded from db/, the xunit console runner under
# Mono on an Xvfb screen with openbox. Prints "N passed, N failed, N skipped" last.
set -euo pipefail
cd "$(dirname "$0")/.."
db/start.sh
dotnet build tests/FrmSYOHNHOut.Tests.vbproj -nologo -v q
cd tests/bin/Debug/net48
status=0
# openbox hands the keyboard to the window that is activated, as a desktop does
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1024x768x24" sh -c 'openbox >/dev/null 2>&1 & sleep 1
  exec mono xunit.console.exe FrmSYOHNHOut.Tests.dll -noappdomain -parallel none' | tee run.log || status=$?
awk -F'[:,]' '/Total:/ { print $2 - $4 - $6 - $8 " passed, " $4 + $6 " failed, " $8 + 0 " skipped" }' run.log
exit "$status"
