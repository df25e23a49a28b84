#!/usr/bin/env bash
# Starts MariaDB and creates the databases and accounts that the code's connection strings
# name. Run as root on a Debian machine with mariadb-server installed (no systemd needed).
# Safe to run again: existing data is kept.
#
#   DB_NAME           company database to create and load db/schema.sql into (default obritix)
#   SUPPORT_PASSWORD  if set, stored as the support password that apcupdate.settingsPW answers
set -euo pipefail

here="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
repo="$(dirname "$here")"
DB_NAME="${DB_NAME:-obritix}"

# The account and password the code uses (SharedServices.SharedParms obritixUID/obritixPWD)
# and the support server's account (DataCache.ModuleShared.getSupportPassword).
ACCESS_USER='access'
ACCESS_PASSWORD='<db-password>'
SUPPORT_USER='supportuser'
SUPPORT_USER_PASSWORD='<password>'

log() { echo "db/setup.sh: $*"; }
die() { echo "db/setup.sh: $*" >&2; exit 1; }

[[ "$DB_NAME" =~ ^[A-Za-z0-9_]+$ ]] || die "DB_NAME must be letters, digits or _: '$DB_NAME'"
[ "$(id -u)" = 0 ] || die "run as root"

# --- host names the code connects to -------------------------------------------------------
for h in timesupport.example updates.example timedb.example; do
  if ! awk -v h="$h" '$1 !~ /^#/ { for (i = 2; i <= NF; i++) if ($i == h) f = 1 } END { exit !f }' /etc/hosts; then
    echo "127.0.0.1 $h" >> /etc/hosts
    log "mapped $h to 127.0.0.1 in /etc/hosts"
  fi
done

# --- MariaDB: TCP on 127.0.0.1:3306 --------------------------------------------------------
conf=/etc/mysql/mariadb.conf.d/99-obritix.cnf
want_conf='# Written by db/setup.sh: the code connects by host name over TCP.
[mysqld]
skip-networking = 0
bind-address    = 127.0.0.1
port            = 3306'
conf_changed=0
if [ ! -f "$conf" ] || [ "$(cat "$conf")" != "$want_conf" ]; then
  printf '%s\n' "$want_conf" > "$conf"
  conf_changed=1
fi

alive() { mysqladmin --no-defaults --protocol=socket -S /run/mysqld/mysqld.sock ping >/dev/null 2>&1; }
tcp_alive() { mysqladmin --no-defaults --protocol=tcp -h 127.0.0.1 -P 3306 ping >/dev/null 2>&1; }

wait_alive() {
  for _ in $(seq 1 60); do
    if alive; then return 0; fi
    sleep 1
  done
  return 1
}

start_mariadb() {
  if [ ! -d /var/lib/mysql/mysql ]; then
    log "initialising the data directory"
    mariadb-install-db --user=mysql --datadir=/var/lib/mysql >/dev/null
  fi
  install -d -o mysql -g root -m 755 /run/mysqld
  log "starting MariaDB"
  if ! { timeout 120 service mariadb start >/dev/null 2>&1 && wait_alive; }; then
    log "service start did not answer; starting mysqld_safe in the background"
    nohup setsid mysqld_safe >/var/log/mysqld_safe.log 2>&1 < /dev/null &
    wait_alive || die "MariaDB does not answer (see /var/log/mysqld_safe.log, /var/log/mysql/)"
  fi
}

if alive && { [ "$conf_changed" = 1 ] || ! tcp_alive; }; then
  log "restarting MariaDB to listen on 127.0.0.1:3306"
  mysqladmin --no-defaults --protocol=socket -S /run/mysqld/mysqld.sock shutdown || true
  for _ in $(seq 1 30); do alive || break; sleep 1; done
fi
alive || start_mariadb
tcp_alive || die "MariaDB answers on its socket but not on 127.0.0.1:3306"
log "MariaDB is up"

# root reaches the server through the socket (unix_socket authentication)
sql() { mysql --no-defaults --protocol=socket -S /run/mysqld/mysqld.sock -u root "$@"; }

# --- company database ----------------------------------------------------------------------
tables="$(sql -N -e "SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = '$DB_NAME'")"
if [ "$tables" = 0 ]; then
  log "creating database $DB_NAME from db/schema.sql"
  sql -e "CREATE DATABASE IF NOT EXISTS \`$DB_NAME\`"
  if ! sql "$DB_NAME" < "$here/schema.sql"; then
    sql -e "DROP DATABASE IF EXISTS \`$DB_NAME\`"
    die "loading db/schema.sql failed"
  fi
else
  log "database $DB_NAME is already there ($tables tables); left as it is"
fi

# --- database access and the stand-in support server ---------------------------------------
sql < "$here/access.sql"
sql < "$repo/stubs/support/support.sql"

# --- accounts (mysql_native_password, the default of MySql.Data) ---------------------------
sql <<SQL
CREATE USER IF NOT EXISTS '$ACCESS_USER'@'%';
CREATE USER IF NOT EXISTS '$ACCESS_USER'@'localhost';
ALTER USER '$ACCESS_USER'@'%' IDENTIFIED VIA mysql_native_password USING PASSWORD('$ACCESS_PASSWORD');
ALTER USER '$ACCESS_USER'@'localhost' IDENTIFIED VIA mysql_native_password USING PASSWORD('$ACCESS_PASSWORD');
GRANT ALL PRIVILEGES ON *.* TO '$ACCESS_USER'@'%';
GRANT ALL PRIVILEGES ON *.* TO '$ACCESS_USER'@'localhost';

CREATE USER IF NOT EXISTS '$SUPPORT_USER'@'%';
CREATE USER IF NOT EXISTS '$SUPPORT_USER'@'localhost';
ALTER USER '$SUPPORT_USER'@'%' IDENTIFIED VIA mysql_native_password USING PASSWORD('$SUPPORT_USER_PASSWORD');
ALTER USER '$SUPPORT_USER'@'localhost' IDENTIFIED VIA mysql_native_password USING PASSWORD('$SUPPORT_USER_PASSWORD');
GRANT SELECT, EXECUTE ON apcupdate.* TO '$SUPPORT_USER'@'%';
GRANT SELECT, EXECUTE ON apcupdate.* TO '$SUPPORT_USER'@'localhost';
FLUSH PRIVILEGES;
SQL

if [ -n "${SUPPORT_PASSWORD:-}" ]; then
  # sent as hex, so no character of it can end the SQL string
  hex="$(printf '%s' "$SUPPORT_PASSWORD" | od -An -v -tx1 | tr -d ' \n')"
  sql apcupdate <<SQL
REPLACE INTO support_settings (ss_id, ss_password) VALUES (1, CONVERT(UNHEX('$hex') USING utf8mb4));
SQL
  log "support password stored"
fi

# --- check: the accounts log in over TCP as the code does ----------------------------------
MYSQL_PWD="$ACCESS_PASSWORD" mysql --no-defaults --protocol=tcp -h timedb.example -P 3306 \
  -u "$ACCESS_USER" -N -e "SELECT 1 FROM \`$DB_NAME\`.constants WHERE cn_id = 1" >/dev/null \
  || die "account $ACCESS_USER cannot read $DB_NAME over TCP"
MYSQL_PWD="$SUPPORT_USER_PASSWORD" mysql --no-defaults --protocol=tcp -h timesupport.example -P 3306 \
  -u "$SUPPORT_USER" -N apcupdate -e "CALL settingsPW()" >/dev/null \
  || die "account $SUPPORT_USER cannot call apcupdate.settingsPW over TCP"
log "ready: database $DB_NAME, access, apcupdate; accounts $ACCESS_USER, $SUPPORT_USER"
