#!/usr/bin/env bash
# Starts MariaDB if it is not running and loads the schema and the demo data set.
set -euo pipefail
cd "$(dirname "$0")"
if ! mariadb -e "SELECT 1" >/dev/null 2>&1; then
  service mariadb start >/dev/null
fi
mariadb < schema.sql
mariadb < demo.sql
