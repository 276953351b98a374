#!/bin/bash
# Installs what a new machine lacks, starts MariaDB and creates the databases, their user and tables.
set -e
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v mariadbd >/dev/null; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth mariadb-server
fi
mysqladmin ping >/dev/null 2>&1 || service mariadb start
for db in fahrzeuge fahrzeuge_test; do
  mysql -e "CREATE DATABASE IF NOT EXISTS $db"
  mysql $db < src/fahrzeug.sql
  mysql $db < stubs/ofAdressen.sql
done
mysql -e "CREATE USER IF NOT EXISTS 'fahrzeuge'@'localhost' IDENTIFIED BY 'fahrzeuge';
  GRANT ALL ON fahrzeuge.* TO 'fahrzeuge'@'localhost'; GRANT ALL ON fahrzeuge_test.* TO 'fahrzeuge'@'localhost'"
