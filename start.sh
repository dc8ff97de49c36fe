#!/usr/bin/env bash
# Starts 商品発注マスタ出力処理 on this machine: MariaDB with the demo data, the build, then the
# program under Mono, on $DISPLAY or, without one, on Xvfb (screen :99, with openbox if it is there).
set -euo pipefail
cd "$(dirname "$0")"
db/start.sh
dotnet build src/FrmSYOHNHOut.vbproj -nologo -v q
cd src/bin/Debug/net48
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1024x768x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 1
  # a window manager gives the keyboard back to the screen when a dialog closes
  if command -v openbox >/dev/null; then openbox >/dev/null 2>&1 & fi
fi
MONO_IOMAP=all exec mono FrmSYOHN_H_Out.exe
