#!/usr/bin/env bash
# Starts ixteVo for a user ID against the local MariaDB with the stand-ins: prepares the database
# (first time only), builds, and runs the program under Mono (on Xvfb :99 when there is no DISPLAY).
set -e
cd "$(dirname "$0")"
bash stubs/setup-db.sh ixtevo >/dev/null
dotnet build src/ixteVo.vbproj -v q -nologo >/dev/null
export IXTEVO_DB=${IXTEVO_DB:-"Server=127.0.0.1;Port=3306;Uid=ixtevo;Pwd=ixtevo;Database=ixtevo;Allow User Variables=True;CharSet=utf8mb4"}
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:99
  pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1600x1000x24 >/dev/null 2>&1 & sleep 1; }
fi
exec mono src/bin/Debug/net48/ixteVo.exe "$@"
