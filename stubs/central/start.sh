#!/bin/bash
# Central server stand-in: starts the central MariaDB database (replaces the program's central
# MySQL server "central-db.example") and a static file server for the store/company images the
# program downloads from http://central-db.example/pos/images/ (cmplogos/, items/), and the FBR
# service stand-in (stubs/fbr) on 127.0.0.1:8524, and the print spooler (CUPS) with its PDF printer
# (cups-pdf) as the default printer, replacing the shop's printers.
#
# Usage: bash stubs/central/start.sh [--reset]
#   Idempotent. Starts MariaDB if it is not running, creates database `<DB_NAME>` and user
#   '<DB_USER>' (password '<DB_PASSWORD>'), loads schema.sql and seed.sql when the database is new
#   (--reset: drops and recreates it), registers this machine's PC in i_whousepc, maps
#   central-db.example to 127.0.0.1 in /etc/hosts, serves www/ on 127.0.0.1:80 and starts cupsd
#   with the queue PDF (cups-pdf) as the default printer.
#   Must run as root. Seeded login: admin / admin123.
set -euo pipefail

HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
DB_NAME='<DB_NAME>'
DB_USER='<DB_USER>'
DB_PASS='<DB_PASSWORD>'
DB_HOST='central-db.example'
HTTP_PIDFILE=/run/rpos-central-http.pid
HTTP_LOG=/var/log/rpos-central-http.log

RESET=0
for a in "$@"; do
  case "$a" in
    --reset) RESET=1 ;;
    *) echo "start.sh: unknown argument $a" >&2; exit 2 ;;
  esac
done

say() { echo "central: $*"; }
die() { echo "central: ERROR: $*" >&2; exit 1; }

[ "$(id -u)" = 0 ] || die "must run as root"

PY="$(command -v /usr/bin/python3 || command -v python3 || true)"
[ -n "$PY" ] || die "python3 not found"

# Root's client: the unix socket, where root logs in without a password (Debian default).
sqlroot() { mariadb --protocol=socket -uroot --default-character-set=utf8mb4 "$@"; }

# ---------------------------------------------------------------- 1. host name
if ! grep -Eq "^[[:space:]]*127\.0\.0\.1[[:space:]].*\b${DB_HOST//./\\.}\b" /etc/hosts; then
  echo "127.0.0.1 $DB_HOST" >> /etc/hosts || die "cannot write /etc/hosts"
  say "added '127.0.0.1 $DB_HOST' to /etc/hosts"
fi

# ---------------------------------------------------------------- 2. MariaDB
if mariadb-admin --protocol=socket ping >/dev/null 2>&1; then
  say "MariaDB already running"
else
  mkdir -p /run/mysqld /var/log/mysql
  chown mysql:mysql /run/mysqld /var/log/mysql
  if [ ! -d /var/lib/mysql/mysql ]; then
    say "initialising /var/lib/mysql"
    mariadb-install-db --user=mysql --datadir=/var/lib/mysql >/dev/null
  fi
  say "starting MariaDB (mysqld_safe)"
  setsid nohup mysqld_safe --user=mysql --skip-syslog --log-error=/var/log/mysql/error.log \
    >/dev/null 2>&1 < /dev/null &
  for i in $(seq 1 60); do
    mariadb-admin --protocol=socket ping >/dev/null 2>&1 && break
    sleep 1
  done
  mariadb-admin --protocol=socket ping >/dev/null 2>&1 \
    || die "MariaDB did not start; see /var/log/mysql/error.log"
  say "MariaDB started"
fi

# ---------------------------------------------------------------- 3. database, user, data
if [ "$RESET" = 1 ]; then
  say "--reset: dropping database $DB_NAME"
  sqlroot -e "DROP DATABASE IF EXISTS \`$DB_NAME\`;"
fi

HAVE_TABLES="$(sqlroot -N -e "SELECT COUNT(*) FROM information_schema.tables WHERE table_schema='$DB_NAME' AND table_name='u_user';")"
if [ "$HAVE_TABLES" = 0 ]; then
  say "creating database $DB_NAME and loading schema.sql + seed.sql"
  sqlroot -e "DROP DATABASE IF EXISTS \`$DB_NAME\`; CREATE DATABASE \`$DB_NAME\` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;"
  sqlroot "$DB_NAME" < "$HERE/schema.sql"
  sqlroot "$DB_NAME" < "$HERE/seed.sql"
else
  say "database $DB_NAME present, data kept"
fi

# The GRANT pattern escapes "_" (a wildcard there).
DB_GRANT="${DB_NAME//_/\\_}"
sqlroot <<SQL
CREATE USER IF NOT EXISTS '$DB_USER'@'%' IDENTIFIED BY '$DB_PASS';
CREATE USER IF NOT EXISTS '$DB_USER'@'localhost' IDENTIFIED BY '$DB_PASS';
ALTER USER '$DB_USER'@'%' IDENTIFIED BY '$DB_PASS';
ALTER USER '$DB_USER'@'localhost' IDENTIFIED BY '$DB_PASS';
GRANT ALL PRIVILEGES ON \`$DB_GRANT\`.* TO '$DB_USER'@'%';
GRANT ALL PRIVILEGES ON \`$DB_GRANT\`.* TO '$DB_USER'@'localhost';
FLUSH PRIVILEGES;
SQL

# This PC's registration. whpc_name must equal Environment.MachineName, which Mono takes from
# gethostname() cut at the first dot.
PC_NAME="$(hostname 2>/dev/null || cat /proc/sys/kernel/hostname)"; PC_NAME="${PC_NAME%%.*}"
sqlroot "$DB_NAME" <<SQL
INSERT INTO i_whousepc (cmp_id, wh_id, whpc_docprefix, whpc_name, whpc_boardserial, whpc_hddserial,
  whpc_active, whpc_validfrom, whpc_validto, whpc_remarks, whpc_fbrposid, whpc_fbrusin,
  whpc_fbrurl, whpc_uploadinterval)
SELECT 1, 1, 'A1', '$PC_NAME', '', '', 1, CURDATE() - INTERVAL 1 YEAR, CURDATE() + INTERVAL 5 YEAR,
  'registered by start.sh', 123456, 'USIN0001', 'http://127.0.0.1:8524/api/fbr', 0
FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM i_whousepc WHERE whpc_name = '$PC_NAME');
SQL
say "PC '$PC_NAME' registered (store 1, company 1, active)"

# TCP login as the program does it: host name, port 3306, the program's user.
mariadb --protocol=TCP -h "$DB_HOST" -P 3306 -u"$DB_USER" -p"$DB_PASS" "$DB_NAME" \
  -N -e "SELECT COUNT(*) FROM u_user;" >/dev/null \
  || die "TCP login as $DB_USER to $DB_HOST:3306 failed (bind-address / skip-networking?)"
say "TCP login $DB_USER@$DB_HOST:3306/$DB_NAME ok"

# ---------------------------------------------------------------- 4. image server on :80
probe() {  # HTTP status of a URL, no proxy; 000 when nothing answers
  "$PY" - "$1" <<'PY'
import sys, urllib.request, urllib.error
op = urllib.request.build_opener(urllib.request.ProxyHandler({}))
try:
    print(op.open(sys.argv[1], timeout=3).status)
except urllib.error.HTTPError as e:
    print(e.code)
except Exception:
    print("000")
PY
}
PROBE_URL="http://127.0.0.1:80/pos/images/cmplogos/whdesktopheader_1.jpg"
CODE="$(probe "$PROBE_URL")"
if [ "$CODE" = 200 ]; then
  say "image server already running"
elif [ "$CODE" != 000 ]; then
  die "port 80 answers $CODE for $PROBE_URL: another server holds 127.0.0.1:80"
else
  setsid nohup "$PY" -m http.server 80 --bind 127.0.0.1 --directory "$HERE/www" \
    >"$HTTP_LOG" 2>&1 < /dev/null &
  echo $! > "$HTTP_PIDFILE"
  for i in $(seq 1 20); do
    CODE="$(probe "$PROBE_URL")"; [ "$CODE" = 200 ] && break; sleep 0.5
  done
  [ "$CODE" = 200 ] || die "image server did not start; see $HTTP_LOG"
  say "image server started on 127.0.0.1:80 (pid $(cat "$HTTP_PIDFILE"), serving $HERE/www)"
fi
CODE="$(probe "http://$DB_HOST/pos/images/cmplogos/whinvoiceimage_1.jpg")"
[ "$CODE" = 200 ] || die "http://$DB_HOST/pos/images/cmplogos/whinvoiceimage_1.jpg gives $CODE"

# ---------------------------------------------------------------- 5. FBR service stand-in on :8524
# stubs/fbr/FbrService.exe answers at the URL the PC row above names in whpc_fbrurl.
FBR_DIR="$HERE/../fbr"
FBR_EXE="$FBR_DIR/bin/Debug/net48/FbrService.exe"
fbr_up() { "$PY" -c "import socket; socket.create_connection(('127.0.0.1', 8524), 2)" 2>/dev/null; }
if fbr_up; then
  say "FBR stand-in already running"
else
  [ -f "$FBR_EXE" ] || dotnet build "$FBR_DIR/FbrService.vbproj" -nologo -v q >/dev/null || die "FBR stand-in did not build"
  setsid nohup mono "$FBR_EXE" http://127.0.0.1:8524/api/fbr >/var/log/rpos-fbr.log 2>&1 < /dev/null &
  for i in $(seq 1 20); do fbr_up && break; sleep 0.5; done
  fbr_up || die "FBR stand-in did not start; see /var/log/rpos-fbr.log"
  say "FBR stand-in started on http://127.0.0.1:8524/api/fbr"
fi

# ---------------------------------------------------------------- 6. print spooler, PDF printer
# System.Drawing.Printing needs a print queue: CUPS with cups-pdf's queue PDF as the default.
if lpstat -r 2>/dev/null | grep -q 'is running'; then
  say "CUPS already running"
else
  mkdir -p /run/cups
  cupsd || die "cupsd did not start; see /var/log/cups/error_log"
  for i in $(seq 1 20); do lpstat -r 2>/dev/null | grep -q 'is running' && break; sleep 0.5; done
  lpstat -r 2>/dev/null | grep -q 'is running' || die "cupsd did not start; see /var/log/cups/error_log"
  say "CUPS started"
fi
if ! lpstat -v PDF >/dev/null 2>&1; then
  PPD="$(lpinfo -m | awk '/CUPS-PDF_opt/ && !p { print $1; p = 1 }')"
  [ -n "$PPD" ] || die "cups-pdf's PPD not found (package printer-driver-cups-pdf)"
  lpadmin -p PDF -v cups-pdf:/ -m "$PPD" -E || die "cannot add the PDF queue"
  say "PDF queue added (cups-pdf)"
fi
cupsenable PDF && cupsaccept PDF && lpadmin -d PDF && lpoptions -d PDF >/dev/null \
  || die "cannot make PDF the default printer"
say "default printer PDF"
say "ready"
