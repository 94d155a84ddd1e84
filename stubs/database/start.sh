#!/usr/bin/env bash
# Stand-in for the game's database: starts a private MariaDB on 127.0.0.1:3306 (the port the
# default settings name), creates the database and user `ragnarok` (password `ragnarok`) and loads
# schema.sql. Run it again and it only makes sure the server runs and the tables stand.
set -e
here=$(cd "$(dirname "$0")" && pwd)
dir=${ATHENA_DB_DIR:-/tmp/athena-mariadb}
sql="mariadb -S $dir/sock -uroot"

if ! $sql -e 'SELECT 1' >/dev/null 2>&1; then
  [ -d "$dir/mysql" ] || mariadb-install-db --user=root --datadir="$dir" >/dev/null
  mariadbd --user=root --datadir="$dir" --socket="$dir/sock" --port=3306 --bind-address=127.0.0.1 \
    >"$dir/server.log" 2>&1 &
  for _ in $(seq 60); do $sql -e 'SELECT 1' >/dev/null 2>&1 && break; sleep 0.5; done
fi

$sql <<'SQL'
CREATE DATABASE IF NOT EXISTS ragnarok;
CREATE USER IF NOT EXISTS 'ragnarok'@'%' IDENTIFIED BY 'ragnarok';
CREATE USER IF NOT EXISTS 'ragnarok'@'localhost' IDENTIFIED BY 'ragnarok';
GRANT ALL ON ragnarok.* TO 'ragnarok'@'%';
GRANT ALL ON ragnarok.* TO 'ragnarok'@'localhost';
SQL
$sql ragnarok <"$here/schema.sql"
