#!/bin/bash
# Starts the local MariaDB server of DemoCSLA when it is not running, and creates the database
# (DemoCSLA, or the name given) with its schema (003_DemoCSLALibreria/sql/DemoCSLA.sql) and the
# user democsla when they are new.
# The server listens on 127.0.0.1:3307; its files are in $DEMOCSLA_DATOS (default ~/.democsla).
set -e
RAIZ=$(cd "$(dirname "$0")/.." && pwd)
DATOS=${DEMOCSLA_DATOS:-$HOME/.democsla}/mariadb
SOCK=$DATOS/mariadb.sock
USUARIO=$(id -un)
BASE=${1:-DemoCSLA}
if ! mariadb-admin --socket="$SOCK" -u"$USUARIO" ping >/dev/null 2>&1; then
    if [ ! -d "$DATOS/mysql" ]; then
        mkdir -p "$DATOS"
        mariadb-install-db --user="$USUARIO" --datadir="$DATOS" >"$DATOS/../install.log" 2>&1
    fi
    (mariadbd --user="$USUARIO" --datadir="$DATOS" --socket="$SOCK" --port=3307 --bind-address=127.0.0.1 \
        --pid-file="$DATOS/mariadb.pid" >"$DATOS/../mariadb.log" 2>&1 &)
    for i in $(seq 60); do
        mariadb-admin --socket="$SOCK" -u"$USUARIO" ping >/dev/null 2>&1 && break
        sleep 1
    done
fi
if ! mariadb --socket="$SOCK" -u"$USUARIO" -e "USE $BASE" >/dev/null 2>&1; then
    mariadb --socket="$SOCK" -u"$USUARIO" -e "CREATE DATABASE $BASE CHARACTER SET utf8mb4;
        CREATE USER IF NOT EXISTS 'democsla'@'127.0.0.1' IDENTIFIED BY 'democsla';
        GRANT ALL ON $BASE.* TO 'democsla'@'127.0.0.1';"
    mariadb --socket="$SOCK" -u"$USUARIO" "$BASE" < "$RAIZ/003_DemoCSLALibreria/sql/DemoCSLA.sql"
fi
