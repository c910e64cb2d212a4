#!/bin/bash
# The shop server's MySQL database (mksytem_manager) on Debian's MariaDB, for the program and the tests.
# Run as root, no input, rerunnable: installs mariadb-server if missing, writes the server settings the
# code needs, (re)initialises the data dir for lower_case_table_names=1, starts the server, loads
# 002_LanlaLin/src/mksytem_manager.sql and points crm-db.example / db.example at 127.0.0.1.
set -e
ROOT="$(cd "$(dirname "$0")/.." && pwd)"
DATADIR=/var/lib/mysql
MARK="$DATADIR/lower_case_table_names_1.flag"
CONF=/etc/mysql/mariadb.conf.d/90-mksytem-manager.cnf

if ! command -v mysqld_safe >/dev/null; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y mariadb-server
fi

# Settings: mixed-case table names (member/MEMBER/Member), non-strict mode (dates like 2012/3/4 10:11:12,
# '' into numbers), gb2312 is compiled into Debian's server and is the database's default charset.
cat > "$CONF" <<'EOF'
[mysqld]
lower_case_table_names = 1
sql_mode = NO_ENGINE_SUBSTITUTION
log_error = /var/log/mysql/error.log
EOF
mkdir -p /var/log/mysql && chown mysql:mysql /var/log/mysql

running() { mariadb-admin ping >/dev/null 2>&1; }

# lower_case_table_names must hold from the data dir's initialisation: a data dir this script did not
# make with it is moved aside and made again.
if [ ! -f "$MARK" ]; then
    if running; then
        mariadb-admin shutdown
        for i in $(seq 30); do running || break; sleep 1; done
    fi
    if [ -d "$DATADIR" ] && [ -n "$(ls -A "$DATADIR" 2>/dev/null)" ]; then
        mv "$DATADIR" "$DATADIR.before-lctn1.$(date +%Y%m%d%H%M%S)"
    fi
    mkdir -p "$DATADIR" && chown mysql:mysql "$DATADIR"
    mariadb-install-db --user=mysql --datadir="$DATADIR" --skip-test-db >/dev/null
    touch "$MARK"
fi

if ! running; then
    mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
    nohup mysqld_safe --user=mysql >/dev/null 2>&1 &
    for i in $(seq 60); do running && break; sleep 1; done
    running || { echo "MariaDB did not start (see /var/log/mysql/error.log)" >&2; exit 1; }
fi

mariadb < "$ROOT/002_LanlaLin/src/mksytem_manager.sql"

grep -qx '127.0.0.1 crm-db.example db.example' /etc/hosts || echo '127.0.0.1 crm-db.example db.example' >> /etc/hosts
echo "MariaDB ready: mksytem_manager loaded"
