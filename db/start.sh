#!/usr/bin/env bash
# Starts MariaDB on 127.0.0.1:3306 with its data in db/data, loads db/schema.sql when the game's
# databases are missing, and makes the MySQL user gm (password gm) that the login window takes.
set -e
cd "$(dirname "$0")"
data="$PWD/data"
sql="mariadb --socket=$data/sock -uroot"
if [ ! -d "$data/mysql" ]; then
  mariadb-install-db --user=root --datadir="$data" --auth-root-authentication-method=normal > /dev/null 2>&1
fi
if ! $sql -e 'SELECT 1' > /dev/null 2>&1; then
  mariadbd --user=root --datadir="$data" --socket="$data/sock" --port=3306 --bind-address=127.0.0.1 > "$data/server.log" 2>&1 &
  for i in $(seq 60); do $sql -e 'SELECT 1' > /dev/null 2>&1 && break; sleep 0.5; done
fi
if [ -z "$($sql -N -e "SHOW DATABASES LIKE 'gdb0101'")" ]; then $sql < schema.sql; fi
for host in localhost 127.0.0.1; do
  $sql -e "CREATE USER IF NOT EXISTS 'gm'@'$host' IDENTIFIED BY 'gm';
           GRANT ALL ON gdb0101.* TO 'gm'@'$host'; GRANT ALL ON seal_member.* TO 'gm'@'$host';"
done
