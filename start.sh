#!/bin/bash
# Builds GarvaLia and starts it with the stand-ins of stubs/: MariaDB, the SugarCRM server, a settings file pointing at them.
set -e
here=$(cd "$(dirname "$0")" && pwd)
bash "$here/stubs/services.sh"
dotnet build "$here/001_GarvaLia/src" -nologo -v q
ini=${XDG_CONFIG_HOME:-$HOME/.config}/GarvaLia/Settings2.ini
# [SQL] is where frmVoipDownload writes call records straight to MariaDB; the password is the program's EncryptString of root's empty one.
if [ ! -f $ini ]; then
  mkdir -p "$(dirname $ini)"
  cat >$ini <<INI
[Settings]
gsWebService=127.0.0.1:${GARVALIA_PORT:-8443}
gbWebServiceOverWriteSecurity=True
gbCertificateAcceptAny=True
goSecurityProtocolType=3072
gsUserName=admin
gsSugarURL=https://127.0.0.1:${GARVALIA_PORT:-8443}/sugarcrm/soap.php
gsSugarPassword=nkJCN7x3oYOOdEh7Y2vauw==
gsPhoneIP=127.0.0.1:$((${GARVALIA_PORT:-8443} + 1000))
[SQL]
gsMySQLDatabasePath=127.0.0.1;Port=${GARVALIA_DBPORT:-3306}
gsMySQLDatabasePassword=Wd/ruGL/8as=
INI
fi
if [ -z "$DISPLAY" ]; then
  export DISPLAY=:99
  pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 1; }
fi
cd "$here/001_GarvaLia/src/bin/Debug/net48"
TEMP=/tmp temp=/tmp MONO_IOMAP=all exec mono GarvaLia.exe
