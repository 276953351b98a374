#!/bin/bash
# Installs what a new machine lacks, starts MariaDB and creates both databases, their user and tables.
set -e
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v xauth >/dev/null || ! command -v mariadbd >/dev/null; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth mariadb-server
fi
mysqladmin ping >/dev/null 2>&1 || service mariadb start
mysql -e "CREATE USER IF NOT EXISTS 'fahrzeuge'@'localhost' IDENTIFIED BY 'fahrzeuge'"
for db in fahrzeuge fahrzeuge_test; do
  mysql -e "CREATE DATABASE IF NOT EXISTS $db; GRANT ALL ON $db.* TO 'fahrzeuge'@'localhost'"
  mysql $db < src/fahrzeug.sql
  mysql $db < stubs/ofAdressen.sql
done
