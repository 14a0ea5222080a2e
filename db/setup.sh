#!/usr/bin/env bash
# Starts MariaDB on 127.0.0.1 when it isn't running. With "reset", or when the database CyrofenAssetSystem is
# missing, makes it anew from db/schema.sql and db/seed.sql, and the handheld's stand-in database (stubs/device.sql).
set -e
here=$(cd "$(dirname "$0")" && pwd)
db=${ASSET_DB:-CyrofenAssetSystem}
device=${ASSET_DEVICE_DB:-AssetDevice}
if ! mysqladmin ping -h127.0.0.1 --silent 2>/dev/null; then
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  [ -d /var/lib/mysql/mysql ] || mariadb-install-db --user=mysql >/dev/null
  (mysqld_safe --bind-address=127.0.0.1 --lower-case-table-names=1 >/dev/null 2>&1 &)
  for i in $(seq 60); do mysqladmin ping -h127.0.0.1 --silent 2>/dev/null && break; sleep 1; done
fi
if [ "$1" != reset ] && mysql -uroot -e "USE $db" 2>/dev/null; then exit 0; fi
mysql -uroot <<SQL
DROP DATABASE IF EXISTS $db;
CREATE DATABASE $db CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'asset'@'127.0.0.1' IDENTIFIED BY 'asset';
CREATE USER IF NOT EXISTS 'asset'@'localhost' IDENTIFIED BY 'asset';
GRANT ALL ON *.* TO 'asset'@'127.0.0.1';
GRANT ALL ON *.* TO 'asset'@'localhost';
SQL
[ -f "$here/schema.sql" ] && mysql -uroot $db < "$here/schema.sql"
[ -f "$here/views.sql" ] && mysql -uroot $db < "$here/views.sql"
[ -f "$here/seed.sql" ] && mysql -uroot $db < "$here/seed.sql"
if [ -f "$here/../stubs/device.sql" ]; then
  mysql -uroot -e "DROP DATABASE IF EXISTS $device; CREATE DATABASE $device CHARACTER SET utf8mb4;"
  mysql -uroot $device < "$here/../stubs/device.sql"
fi
exit 0
