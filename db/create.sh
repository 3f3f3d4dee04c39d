#!/bin/sh
# (Re)creates the role smsengine and the databases smsengine (for the programs) and
# smsengine_test (for the tests), each from db/schema.sql. Run as root or as the postgres user.
set -e
cd "$(dirname "$0")"
pg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }
pg psql -qtAc "SELECT 1 FROM pg_roles WHERE rolname = 'smsengine'" | grep -q 1 ||
    pg psql -qc "CREATE ROLE smsengine LOGIN PASSWORD 'smsengine'"
for db in smsengine smsengine_test; do
    pg dropdb --if-exists $db
    pg createdb -O smsengine $db
    PGPASSWORD=smsengine psql -q -v ON_ERROR_STOP=1 -h localhost -U smsengine -d $db -f schema.sql
done
