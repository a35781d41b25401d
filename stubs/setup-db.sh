#!/usr/bin/env bash
# Stand-in for the clinic's database server: starts the local MariaDB and creates the host's
# database (host_schema.sql, host_seed.sql) and the recording server's (recode_schema.sql).
# Usage: bash stubs/setup-db.sh [database] [--reset]   (default database: ixtevo)
set -e
DB=${1:-ixtevo}
here=$(cd "$(dirname "$0")" && pwd)
# TCP logins from 127.0.0.1 must match the '127.0.0.1' accounts below, not root@localhost.
cnf=/etc/mysql/mariadb.conf.d/99-ixtevo.cnf
if [ ! -f $cnf ]; then
  printf '[mysqld]\nskip-name-resolve\n' > $cnf
  mysqladmin ping >/dev/null 2>&1 && { service mariadb restart >/dev/null 2>&1 || mysqladmin -uroot shutdown; }
fi
if ! mysqladmin ping >/dev/null 2>&1; then
  service mariadb start >/dev/null 2>&1 || (mysqld_safe >/dev/null 2>&1 &)
  for i in $(seq 60); do mysqladmin ping >/dev/null 2>&1 && break; sleep 1; done
fi
[ "$2" = "--reset" ] && mysql -uroot -e "DROP DATABASE IF EXISTS \`$DB\`"
if ! mysql -uroot -e "USE \`$DB\`" 2>/dev/null; then
  mysql -uroot -e "CREATE DATABASE \`$DB\` CHARACTER SET utf8mb4"
  mysql -uroot "$DB" < "$here/host_schema.sql"
  mysql -uroot "$DB" < "$here/host_seed.sql"
  # This PC's U+ line (전화설정): port 1234, extension 1001, password lgpass, own number 0212345678.
  mysql -uroot "$DB" -e "INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_user, bl_etc1, bl_etc2, bl_etc5)
    VALUES ('통화매니저_LG', '$(hostname)', 'LG', '12341001', HEX(AES_ENCRYPT('lgpass', 'ENC_PWD_PLACEHOLDER')), '0212345678', '127.0.0.1')"
fi
mysql -uroot < "$here/recode_schema.sql"
mysql -uroot <<SQL
CREATE USER IF NOT EXISTS 'ixtevo'@'localhost' IDENTIFIED BY 'ixtevo';
CREATE USER IF NOT EXISTS 'ixtevo'@'127.0.0.1' IDENTIFIED BY 'ixtevo';
GRANT ALL ON \`$DB\`.* TO 'ixtevo'@'localhost';
GRANT ALL ON \`$DB\`.* TO 'ixtevo'@'127.0.0.1';
CREATE USER IF NOT EXISTS 'root'@'127.0.0.1' IDENTIFIED BY 'YOUR_PASSWORD';
GRANT ALL ON CPM.* TO 'root'@'127.0.0.1';
SQL
echo "database $DB ready"
