#!/usr/bin/env bash
# Installs what the HS Codes screen needs (mono, Xvfb, MariaDB), starts MariaDB and loads the ICHSCodes table
# into the databases erp (the example's) and erp_test (the tests'). Safe to run again.
set -euo pipefail
cd "$(dirname "$0")"
missing=""
for p in mono-complete xvfb xauth mariadb-server; do
  dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"
done
if [ -n "$missing" ]; then
  apt-get update -q
  DEBIAN_FRONTEND=noninteractive apt-get install -y -q $missing
fi
if ! mysqladmin ping >/dev/null 2>&1; then
  (service mariadb start || mysqld_safe >/dev/null 2>&1 &) >/dev/null
  for _ in $(seq 30); do mysqladmin ping >/dev/null 2>&1 && break; sleep 1; done
fi
mysql <<SQL
CREATE DATABASE IF NOT EXISTS erp;
CREATE DATABASE IF NOT EXISTS erp_test;
CREATE USER IF NOT EXISTS 'erp'@'localhost' IDENTIFIED BY 'erp';
GRANT ALL ON erp.* TO 'erp'@'localhost';
GRANT ALL ON erp_test.* TO 'erp'@'localhost';
SQL
mysql erp < src/ICHSCodes.sql
mysql erp_test < src/ICHSCodes.sql
