#!/usr/bin/env bash
# Installs what is missing, starts MariaDB, makes the test database and user, builds and runs the tests.
set -euo pipefail
cd "$(dirname "$0")/.."
need="mono-complete xvfb xauth unixodbc odbc-mariadb mariadb-server libsqliteodbc sqlite3"
missing=$(for p in $need; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y $missing
fi
service mariadb start
mysql -e "CREATE DATABASE IF NOT EXISTS testmysql;
  CREATE USER IF NOT EXISTS 'tester'@'localhost' IDENTIFIED BY 'tester';
  GRANT ALL ON testmysql.* TO 'tester'@'localhost';"
dotnet build tests/TestMySql.Tests.vbproj
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: *//')
log=$(mktemp)
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
  tests/bin/Debug/net48/TestMySql.Tests.dll | tee "$log"
# xunit's summary as the plain closing line: N passed, N failed, N skipped
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$log" |
  { read -r total errors failed skipped; echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"; }
