#!/bin/bash
# Readies a Debian machine for the build, the tests and the example: installs Mono, Xvfb and
# MariaDB where they are missing, starts MariaDB with the alvero database and its orders table,
# builds, and starts the ImportService stand-in in the background. Run again, it skips what is
# already there. Logs go to logs/.
set -e
cd "$(dirname "$0")"
mkdir -p logs
export MSBUILDDISABLENODEREUSE=1 UseSharedCompilation=false

missing=""
for package in mono-complete xvfb mariadb-server; do
    dpkg -s $package > /dev/null 2>&1 || missing="$missing $package"
done
if [ -n "$missing" ]; then
    apt-get update > logs/apt.log 2>&1
    DEBIAN_FRONTEND=noninteractive apt-get install -y $missing >> logs/apt.log 2>&1
fi

if ! mariadb-admin ping > /dev/null 2>&1; then
    service mariadb start > logs/mariadb.log 2>&1
fi
mariadb -e "CREATE DATABASE IF NOT EXISTS alvero;
    CREATE USER IF NOT EXISTS 'alvero'@'localhost' IDENTIFIED BY 'alvero';
    GRANT ALL ON alvero.* TO 'alvero'@'localhost';"
mariadb alvero < alveRo/Database/orders.sql

dotnet build alveRo.slnx > logs/build.log 2>&1 || { tail -30 logs/build.log; exit 1; }

if ! { [ -f logs/ImportService.pid ] && kill -0 "$(cat logs/ImportService.pid)" 2> /dev/null; }; then
    nohup mono stubs/ImportService/bin/Debug/net48/ImportService.exe > logs/ImportService.log 2>&1 &
    echo $! > logs/ImportService.pid
    for i in $(seq 30); do grep -q Listening logs/ImportService.log && break; sleep 1; done
fi
