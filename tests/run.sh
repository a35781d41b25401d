#!/usr/bin/env bash
# The test command: prepares a fresh test database, starts Xvfb, builds and runs the xunit tests
# under Mono.
set -euo pipefail
cd "$(dirname "$0")/.."
bash stubs/setup-db.sh ixtevo_test --reset
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:98
  Xvfb :98 -screen 0 1600x1000x24 >/dev/null 2>&1 &
  trap 'kill $! 2>/dev/null' EXIT
  sleep 1
fi
export IXTEVO_DB="Server=127.0.0.1;Port=3306;Uid=ixtevo;Pwd=ixtevo;Database=ixtevo_test;Allow User Variables=True;CharSet=utf8mb4"
export MONO_IOMAP=all IXTEVO_LG_PORT=47101 IXTEVO_KT_PORT=47102
dotnet test tests/ixteVo.Tests.vbproj --logger "console;verbosity=normal"
