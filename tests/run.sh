#!/bin/bash
# The test command: on a clean machine it installs what is needed, starts MariaDB with the schema,
# the PDF printer stand-in and a display (Xvfb with a window manager), builds and runs the tests.
set -e
cd "$(dirname "$0")/.."
export DEBIAN_FRONTEND=noninteractive
paketek=""
for p in mono-complete xvfb openbox mariadb-server cups printer-driver-cups-pdf poppler-utils fonts-crosextra-carlito python3-fonttools; do
  dpkg -s "$p" >/dev/null 2>&1 || paketek="$paketek $p"
done
if [ -n "$paketek" ]; then apt-get update; apt-get install -y $paketek; fi

if ! mysqladmin ping >/dev/null 2>&1; then
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  (mysqld_safe >/dev/null 2>&1 &)
  for i in $(seq 60); do mysqladmin ping >/dev/null 2>&1 && break; sleep 1; done
fi
mysql -e "CREATE DATABASE IF NOT EXISTS solvalor; CREATE USER IF NOT EXISTS 'solvalor'@'localhost' IDENTIFIED BY 'solvalor'; GRANT ALL ON solvalor.* TO 'solvalor'@'localhost';"
if [ -z "$(mysql -N solvalor -e 'SHOW TABLES')" ]; then mysql solvalor < db/schema.sql; fi

bash stubs/pdf-printer.sh
bash stubs/calibri-font.sh

export DISPLAY=:99
if ! pgrep -f "Xvfb :99" >/dev/null; then
  rm -f /tmp/.X99-lock /tmp/.X11-unix/X99
  (Xvfb :99 -screen 0 1600x1000x24 >/dev/null 2>&1 &)
  for i in $(seq 30); do [ -e /tmp/.X11-unix/X99 ] && break; sleep 1; done
fi
pgrep -x openbox >/dev/null || (openbox >/dev/null 2>&1 &)

export MONO_IOMAP=all
dotnet test tests/SolvaLor.Tests
