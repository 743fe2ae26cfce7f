#!/bin/bash
# Stand-in services: starts MariaDB (the SugarCRM database) with a fresh schema, SugarServer (the SugarCRM server) and DeskPhone (the desk phone, on port+1000); "stop" stops the last two.
set -e
here=$(cd "$(dirname "$0")" && pwd)
port=${GARVALIA_PORT:-8443} dbport=${GARVALIA_DBPORT:-3306}
data=/tmp/garvalia-mariadb-$dbport pidf=/tmp/sugarserver-$port.pid log=/tmp/sugarserver-$port.log
phoneport=$((port + 1000)); phonepidf=/tmp/deskphone-$phoneport.pid phonelog=/tmp/deskphone-$phoneport.log
stop1() { [ -f $1 ] && kill "$(cat $1)" 2>/dev/null && while kill -0 "$(cat $1)" 2>/dev/null; do sleep 0.2; done; rm -f $1; }
stop() { stop1 $pidf; stop1 $phonepidf; }
fail() { echo "services.sh: $1" >&2; tail -n 20 "$2" >&2; exit 1; }
if [ "$1" = stop ]; then stop; exit 0; fi

sql() { mariadb --socket=$data/sock -uroot "$@"; }
if ! sql -e 'SELECT 1' >/dev/null 2>&1; then
  [ -d $data/mysql ] || mariadb-install-db --user=root --datadir=$data --auth-root-authentication-method=normal --lower-case-table-names=1 >$data.install.log 2>&1 \
    || fail "mariadb-install-db failed" $data.install.log
  setsid mariadbd --no-defaults --user=root --datadir=$data --socket=$data/sock --pid-file=$data/pid --bind-address=127.0.0.1 \
    --port=$dbport --sql-mode=NO_ENGINE_SUBSTITUTION --lower-case-table-names=1 --log-error=$data/error.log </dev/null >/dev/null 2>&1 &
  for i in $(seq 150); do sql -e 'SELECT 1' >/dev/null 2>&1 && break; sleep 0.2; done
  sql -e 'SELECT 1' >/dev/null 2>&1 || fail "MariaDB did not start" $data/error.log
fi
sql -e 'DROP DATABASE IF EXISTS sugarcrm; DROP DATABASE IF EXISTS snapshotlogs; CREATE DATABASE sugarcrm; CREATE DATABASE snapshotlogs;'
sql sugarcrm <"$here/../001_GarvaLia/db/schema.sql"

stop
dotnet build "$here/SugarServer" -c Release -nologo -v q >$log 2>&1 || fail "SugarServer build failed" $log
GARVALIA_PORT=$port GARVALIA_DB="Server=127.0.0.1;Port=$dbport;User ID=root;Password=;AllowUserVariables=true" setsid dotnet "$here/SugarServer/bin/Release/net10.0/SugarServer.dll" </dev/null >$log 2>&1 &
echo $! >$pidf
dotnet build "$here/DeskPhone" -c Release -nologo -v q >$phonelog 2>&1 || fail "DeskPhone build failed" $phonelog
GARVALIA_PHONEPORT=$phoneport setsid dotnet "$here/DeskPhone/bin/Release/net10.0/DeskPhone.dll" </dev/null >$phonelog 2>&1 &
echo $! >$phonepidf
for i in $(seq 100); do
  [ "$(printf 'GET /sugarcrm/rest/check.php HTTP/1.0\r\n\r\n' | openssl s_client -quiet -connect 127.0.0.1:$port 2>/dev/null | tail -n 1)" = 2 ] && exit 0
  sleep 0.3
done
fail "SugarServer did not answer on port $port" $log
