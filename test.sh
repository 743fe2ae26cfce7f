#!/bin/bash
# Starts the stand-ins of stubs/ (MariaDB with a fresh schema, the SugarCRM server) and runs GarvaLia's tests.
set -e
here=$(cd "$(dirname "$0")" && pwd)
bash "$here/stubs/services.sh"
TEMP=/tmp temp=/tmp MONO_IOMAP=all dotnet test "$here/001_GarvaLia/tests" -nologo "$@"
