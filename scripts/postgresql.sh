#!/bin/bash
# Starts a local PostgreSQL 15 server for the tests on 127.0.0.1:5433 when it is not running, with
# the user and database democsla.
set -e
BIN=/usr/lib/postgresql/15/bin
DATOS=${TMPDIR:-/tmp}/democsla-postgresql
COMO=()
[ "$(id -u)" = 0 ] && COMO=(runuser -u postgres --)
if ! "$BIN/pg_isready" -h 127.0.0.1 -p 5433 -q; then
    if [ ! -f "$DATOS/PG_VERSION" ]; then
        mkdir -p "$DATOS"
        [ "$(id -u)" = 0 ] && chown postgres "$DATOS"
        "${COMO[@]}" "$BIN/initdb" -D "$DATOS" -U postgres --auth=trust >/dev/null
    fi
    "${COMO[@]}" "$BIN/pg_ctl" -D "$DATOS" -w -l "$DATOS/servidor.log" \
        -o "-p 5433 -k $DATOS -c listen_addresses=127.0.0.1" start >/dev/null
fi
PSQL=("$BIN/psql" -h 127.0.0.1 -p 5433 -U postgres -tAq)
if [ -z "$("${PSQL[@]}" -c "SELECT 1 FROM pg_roles WHERE rolname = 'democsla'")" ]; then
    "${PSQL[@]}" -c "CREATE USER democsla PASSWORD 'democsla'" -c "CREATE DATABASE democsla OWNER democsla"
fi
