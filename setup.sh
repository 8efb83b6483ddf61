#!/usr/bin/env bash
# Installs what the program, its build and its tests need, starts MariaDB and creates the database.
# Safe to run twice.
set -euo pipefail
cd "$(dirname "$0")"

packages="mono-complete mariadb-server unixodbc odbc-mariadb xvfb xauth"
if ! dpkg -s $packages >/dev/null 2>&1; then
    apt-get update -q
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q $packages
fi

if ! mysqladmin ping >/dev/null 2>&1; then
    service mariadb start
fi

# root@localhost with the empty password of the program's connection strings, over TCP and the socket
mysql -u root -e "ALTER USER root@localhost IDENTIFIED VIA unix_socket OR mysql_native_password USING PASSWORD('')"
mysql -u root < src/bincard.sql

if ! grep -q '^\[MySQL ODBC 3.51 Driver\]' /etc/odbcinst.ini; then
    printf '\n[MySQL ODBC 3.51 Driver]\nDriver=libmaodbc.so\n' >> /etc/odbcinst.ini
fi
