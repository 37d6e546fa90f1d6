#!/bin/bash
# Starts what the programs and tests need on this machine (idempotent; run as root, from any folder):
#   MariaDB, the databases FENDEDEX (login epos/epos) and restaurant (login appuser/appuser),
#   the SQL Server stand-in (stubs/sqlserver, TDS on 127.0.0.1:1433) and the SMTP stand-in (stubs/smtp, 127.0.0.1:2525).
# DB_RESET=1 drops both databases and loads them again from 001_restaurant/db/.
#
# MariaDB runs on its own data folder run/mariadb, initialised with lower_case_table_names=1:
# T-SQL names are case-insensitive while MariaDB's table names are case-sensitive on Linux, and
# that setting can only be chosen when a data folder is created. So table and database names are
# stored lower-case and matched whatever case the code writes them in. It listens on 127.0.0.1:3306
# (MySql.Data in the EPOS talks to it directly) and on the socket run/mariadb.sock. Its sql_mode is
# not strict and has no ONLY_FULL_GROUP_BY, as SQL Server's conversions and grouping need, and
# NO_BACKSLASH_ESCAPES, so that the .sql files' strings quote as T-SQL's do.
# The licence database of the Turkish program (onmuhasebe, user DB_USER) is not created: that
# licence server always refuses the login.
set -e
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
RUN="$ROOT/run"
DATA="$RUN/mariadb"
SOCK="$RUN/mariadb.sock"
mkdir -p "$RUN" "$RUN/mail"

listening() { (echo > "/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
sql() { mariadb --protocol=socket -S "$SOCK" -uroot "$@"; }

# --- MariaDB -------------------------------------------------------------------------------
if ! sql -e 'select 1' >/dev/null 2>&1; then
  if [ ! -d "$DATA/mysql" ]; then
    mariadb-install-db --user=root --datadir="$DATA" --lower-case-table-names=1 \
      --auth-root-authentication-method=normal --skip-test-db > "$RUN/mariadb-install.log" 2>&1
  fi
  setsid nohup mariadbd --no-defaults --user=root --datadir="$DATA" --socket="$SOCK" --pid-file="$RUN/mariadb.pid" \
    --bind-address=127.0.0.1 --port=3306 --lower-case-table-names=1 \
    --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
    --sql-mode=NO_ENGINE_SUBSTITUTION,NO_BACKSLASH_ESCAPES --log-bin-trust-function-creators=1 \
    --log-error="$RUN/mariadb.log" > /dev/null 2>&1 &
  for i in $(seq 1 60); do sql -e 'select 1' >/dev/null 2>&1 && break; sleep 0.5; done
  sql -e 'select 1' >/dev/null
fi

# load_db NAME USER PASSWORD FOLDER: creates the database and its login, loads FOLDER/*.sql in name order.
load_db() {
  local db=$1 user=$2 pass=$3 dir=$4
  if [ "${DB_RESET:-0}" = 1 ]; then sql -e "DROP DATABASE IF EXISTS \`$db\`"; fi
  sql -e "CREATE USER IF NOT EXISTS '$user'@'%' IDENTIFIED BY '$pass'; CREATE USER IF NOT EXISTS '$user'@'localhost' IDENTIFIED BY '$pass';
          GRANT ALL ON \`$db\`.* TO '$user'@'%'; GRANT ALL ON \`$db\`.* TO '$user'@'localhost';"
  if [ -z "$(sql -N -e "SHOW DATABASES LIKE '$db'")" ]; then
    sql -e "CREATE DATABASE \`$db\` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci"
    for f in $(ls "$dir"/*.sql 2>/dev/null | sort); do
      sql "$db" < "$f" || { echo "services.sh: loading $f failed" >&2; sql -e "DROP DATABASE \`$db\`"; exit 1; }
    done
  fi
}
load_db fendedex epos epos "$ROOT/001_restaurant/db/epos"
load_db restaurant appuser appuser "$ROOT/001_restaurant/db/turkish"
sql -e "DROP USER IF EXISTS 'DB_USER'@'%'; DROP DATABASE IF EXISTS onmuhasebe;"

# --- stand-ins -----------------------------------------------------------------------------
# start_stub NAME PORT ARGS...: builds stubs/NAME once (quietly) and starts it in the background unless PORT answers.
start_stub() {
  local name=$1 port=$2; shift 2
  listening "$port" && return 0
  local dir="$ROOT/stubs/$name" out="$RUN/stubs/$name"
  dotnet build "$dir" -c Release -o "$out" -nologo -v q > "$RUN/$name-build.log" 2>&1 \
    || { cat "$RUN/$name-build.log" >&2; exit 1; }
  setsid nohup env $STUB_ENV dotnet "$out/$name.dll" "$@" > "$RUN/$name.log" 2>&1 &
  echo $! > "$RUN/$name.pid"
  for i in $(seq 1 60); do listening "$port" && return 0; sleep 0.5; done
  echo "services.sh: $name did not start, see $RUN/$name.log" >&2; exit 1
}
start_stub sqlserver 1433 --port 1433 --mysql "Server=127.0.0.1;Port=3306"
# Mono's SmtpClient (EnableSsl = True) speaks TLS 1.0 and checks the certificate against Mono's own trust
# store: the stand-in gets an OpenSSL setting that allows TLS 1.0, and its self-signed certificate (CN and
# SAN localhost, made at its first start) goes into Mono's machine trust store. Mono checks the name, not
# an IP address: the programs' mail server setting is "localhost".
STUB_ENV="OPENSSL_CONF=$ROOT/stubs/smtp/openssl.cnf" start_stub smtp 2525 --port 2525 --dir "$RUN/mail"
TRUST=/usr/share/.mono/new-certs/Trust
if [ -f "$RUN/smtp-cert.crt" ] && [ -d "$TRUST" ]; then
  h=$(openssl x509 -in "$RUN/smtp-cert.crt" -noout -subject_hash)
  cmp -s "$RUN/smtp-cert.crt" "$TRUST/$h.0" || cp "$RUN/smtp-cert.crt" "$TRUST/$h.0"
fi
echo "services: MariaDB 127.0.0.1:3306, SQL Server stand-in 127.0.0.1:1433, SMTP stand-in 127.0.0.1:2525 (mail in $RUN/mail)"
