#!/bin/bash
# Installs from Debian's packages what the project needs and the machine lacks, then starts PostgreSQL
# on 127.0.0.1 (port 55432, data in /var/tmp/pregestionfotos-db) and loads src/PREGestionFotos.sql into
# database pregestionfotos. Run as root; running it again while the server is up does no harm.
set -e
cd "$(dirname "$0")"
FALTAN=$(for p in mono-devel libmono-system-windows-forms4.0-cil libgdiplus xvfb xauth postgresql; do
    dpkg -s $p 2>/dev/null | grep -q '^Status: install ok installed' || echo $p; done)
if [ -n "$FALTAN" ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $FALTAN >/dev/null
fi

DIR=/var/tmp/pregestionfotos-db
BIN=$(ls -d /usr/lib/postgresql/*/bin | tail -1)
PG="runuser -u postgres --"
export PGHOST=127.0.0.1 PGPORT=55432 PGUSER=postgres
mkdir -p $DIR && chown postgres: $DIR
[ -f $DIR/data/PG_VERSION ] || $PG $BIN/initdb -A trust -U postgres -D $DIR/data >/dev/null
$PG $BIN/pg_ctl -D $DIR/data status >/dev/null ||
    $PG $BIN/pg_ctl -D $DIR/data -l $DIR/log -w -o "-c listen_addresses=127.0.0.1 -p $PGPORT -k $DIR" start >/dev/null
if ! psql -tAc "SELECT 1 FROM pg_database WHERE datname = 'pregestionfotos'" | grep -q 1; then
    createdb pregestionfotos
    psql -d pregestionfotos -q -v ON_ERROR_STOP=1 -f src/PREGestionFotos.sql
fi
