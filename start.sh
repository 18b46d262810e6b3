#!/bin/bash
# Builds the site, starts PostgreSQL with the database, Mono's FastCGI server and nginx, and prints the address.
set -e
cd "$(dirname "$0")"
dotnet build src/App.vbproj -nologo -v quiet

pg_ctlcluster 15 main status >/dev/null || pg_ctlcluster 15 main start
psql_admin() { su postgres -c "psql -v ON_ERROR_STOP=1 -tAc \"$1\""; }
[ "$(psql_admin "SELECT 1 FROM pg_roles WHERE rolname = 'pharmacystore'")" = 1 ] ||
    psql_admin "CREATE ROLE pharmacystore LOGIN PASSWORD 'pharmacystore'"
[ "$(psql_admin "SELECT 1 FROM pg_database WHERE datname = 'pharmacystore'")" = 1 ] ||
    psql_admin "CREATE DATABASE pharmacystore OWNER pharmacystore"
PGPASSWORD=pharmacystore PGOPTIONS="-c client_min_messages=warning" psql -h 127.0.0.1 -U pharmacystore -d pharmacystore -q -v ON_ERROR_STOP=1 \
    -f src/App_Data/schema.sql -f stubs/sampledata.sql

mkdir -p run/tmp
[ -f run/fastcgi.pid ] && kill "$(cat run/fastcgi.pid)" 2>/dev/null && sleep 1
nohup fastcgi-mono-server4 /applications=/:"$PWD/src/" /socket=tcp:127.0.0.1:9000 >run/fastcgi.log 2>&1 &
echo $! >run/fastcgi.pid
[ -f run/nginx.pid ] && kill "$(cat run/nginx.pid)" 2>/dev/null && sleep 1
nginx -p "$PWD/" -c conf/nginx.conf -e run/nginx-error.log

for i in $(seq 60); do
    curl -sf -o /dev/null http://127.0.0.1:8080/Login.aspx && break
    sleep 1
done
curl -sf -o /dev/null http://127.0.0.1:8080/Login.aspx
echo "Sign in at http://127.0.0.1:8080/Login.aspx (then http://127.0.0.1:8080/PharmacyStore/DamageEntry.aspx)"
