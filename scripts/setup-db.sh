#!/usr/bin/env bash
# Starts MariaDB if it is not running and creates the program's and the tests' databases and the
# user that the settings name (src/App.config, tests/CartaPorte.Tests/App.config).
set -euo pipefail
if ! mariadb-admin ping >/dev/null 2>&1; then
  service mariadb start >/dev/null 2>&1 || service mysql start >/dev/null
fi
for i in $(seq 1 30); do mariadb-admin ping >/dev/null 2>&1 && break; sleep 1; done
mariadb <<'SQL'
CREATE DATABASE IF NOT EXISTS cartaporte CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS cartaporte_test CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'cartaporte'@'localhost' IDENTIFIED BY 'cartaporte';
CREATE USER IF NOT EXISTS 'cartaporte'@'127.0.0.1' IDENTIFIED BY 'cartaporte';
GRANT ALL PRIVILEGES ON *.* TO 'cartaporte'@'localhost';
GRANT ALL PRIVILEGES ON *.* TO 'cartaporte'@'127.0.0.1';
FLUSH PRIVILEGES;
SQL
