#!/bin/bash
# Starts Debian's MariaDB as the MySQL server RenviFen expects: 127.0.0.1:23306, user root, password root
# (the defaults of MySQL_CurrentSession.xml). Data in $RENVIFEN_DB_DIR (default /tmp/renvifen-db).
# Table names ignore case, as on the Windows MySQL the program was written for.
set -e
DIR=${RENVIFEN_DB_DIR:-/tmp/renvifen-db}
SOCK=$DIR/mysqld.sock
if mariadb-admin --protocol=tcp -h127.0.0.1 -P23306 -uroot -proot ping >/dev/null 2>&1; then exit 0; fi
if [ ! -d "$DIR/mysql" ]; then
  mkdir -p "$DIR"
  mariadb-install-db --no-defaults --user=root --datadir="$DIR" --auth-root-authentication-method=normal >/dev/null
  FRESH=1
fi
mariadbd --no-defaults --user=root --datadir="$DIR" --socket="$SOCK" --port=23306 --bind-address=127.0.0.1 \
  --sql-mode=NO_ENGINE_SUBSTITUTION --lower-case-table-names=1 --pid-file="$DIR/mysqld.pid" --log-error="$DIR/error.log" &
for i in $(seq 1 60); do
  [ -S "$SOCK" ] && mariadb-admin --no-defaults --socket="$SOCK" -uroot ping >/dev/null 2>&1 && break
  mariadb-admin --protocol=tcp -h127.0.0.1 -P23306 -uroot -proot ping >/dev/null 2>&1 && exit 0
  sleep 1
done
if [ -n "$FRESH" ]; then
  mariadb --no-defaults --socket="$SOCK" -uroot -e "ALTER USER 'root'@'localhost' IDENTIFIED BY 'root';
    CREATE USER IF NOT EXISTS 'root'@'127.0.0.1' IDENTIFIED BY 'root'; GRANT ALL ON *.* TO 'root'@'127.0.0.1' WITH GRANT OPTION;
    CREATE USER IF NOT EXISTS 'root'@'%' IDENTIFIED BY 'root'; GRANT ALL ON *.* TO 'root'@'%' WITH GRANT OPTION; FLUSH PRIVILEGES;"
fi
mariadb-admin --protocol=tcp -h127.0.0.1 -P23306 -uroot -proot ping
