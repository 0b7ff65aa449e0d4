#!/bin/bash
# Starts the local PostgreSQL that stands in for the practice database, loads stubs/praxis.sql
# and sets up the DSN PRX3 (stubs/odbc.ini). Installs nothing; needs, as root, Debian's
# postgresql, odbc-postgresql and unixodbc. "praxis-db.sh stop" stops PostgreSQL again.
set -e
here=$(cd "$(dirname "$0")" && pwd)
if [ "$1" = stop ]; then
    service postgresql stop
    exit
fi
service postgresql start
# wait until the server takes connections
for i in $(seq 30); do
    runuser -u postgres -- pg_isready -q && break
    sleep 1
done
runuser -u postgres -- psql -q -v ON_ERROR_STOP=1 -f - < "$here/praxis.sql"
odbcinst -i -s -l -f "$here/odbc.ini"
