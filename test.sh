#!/bin/bash
# Starts the stand-ins of stubs/ (MariaDB with a fresh schema, the SugarCRM server) and runs GarvaLia's tests.
set -e
here=$(cd "$(dirname "$0")" && pwd)
bash "$here/stubs/services.sh"
if [ -z "$DISPLAY" ]; then
  export DISPLAY=:99
  pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 1; }
fi
TEMP=/tmp temp=/tmp MONO_IOMAP=all dotnet test "$here/001_GarvaLia/tests" -nologo "$@"
