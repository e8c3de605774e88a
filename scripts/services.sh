#!/usr/bin/env bash
# Starts the local services and stand-ins the programs and tests need (idempotent).
# Sourced by scripts/test.sh and scripts/run.sh; ROOT is the checkout.
ROOT=${ROOT:-$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)}
RUNDIR=${RUNDIR:-/tmp/academy-run}
mkdir -p "$RUNDIR"

# ---- database: MariaDB, the schema in db/, the SQL Server stand-in, the DB_SERVER setting ----
# A private MariaDB (data in $RUNDIR/mariadb, unix socket only), loaded with db/*.sql (again whenever db/ changes):
# one database per SQL Server database, db/academy.sql in VelsazaGuest, DemoAcademy and AcademyTemplate (the schema and
# default rows a new academy's database is copied from: Velsaza..SP_CREATE_ACADEMY_DB), then db/seed.sql.
# The SQL Server stand-in (stubs/SqlServer) listens on 127.0.0.1:$SQL_PORT; the registry value DB_SERVER
# (HKLM\SOFTWARE\cytalia\에듀그램) points the programs at it.
SQL_PORT=${SQL_PORT:-11433}
MARIADB_SOCKET=$RUNDIR/mysql.sock
export SQL_PORT MARIADB_SOCKET
_mdb() { mariadb --no-defaults --socket="$MARIADB_SOCKET" -uroot "$@"; }
_sbin() { command -v "$1" || echo "/usr/sbin/$1"; }
if ! _mdb -e "SELECT 1" >/dev/null 2>&1; then
  # A pid file whose server is gone means it was not shut down cleanly (killed, or the machine copied while it ran): its Aria
  # tables (mysql.proc, the stored procedures) may have lost index entries, so it starts again from a new data directory.
  _pid=$(cat "$RUNDIR/mariadb.pid" 2>/dev/null || true)
  if [ -n "$_pid" ] && [ "$(cat "/proc/$_pid/comm" 2>/dev/null)" != mariadbd ]; then
    rm -rf "$RUNDIR/mariadb" "$RUNDIR/mariadb.pid" "$RUNDIR/db.sum"
  fi
  # Its own tmpdir: a starting MariaDB (and mariadb-install-db's bootstrap) deletes every #sql* file in its tmpdir, which
  # in a shared /tmp are the on-disk temporary tables of the queries another copy's server is running.
  mkdir -p "$RUNDIR/mariadb-tmp"
  if [ ! -d "$RUNDIR/mariadb/mysql" ]; then
    "$(_sbin mariadb-install-db)" --no-defaults --user="$(id -un)" --datadir="$RUNDIR/mariadb" --lower-case-table-names=1 \
      --auth-root-authentication-method=normal --skip-test-db --tmpdir="$RUNDIR/mariadb-tmp" >"$RUNDIR/mariadb-install.log" 2>&1
  fi
  setsid "$(_sbin mariadbd)" --no-defaults --user="$(id -un)" --datadir="$RUNDIR/mariadb" --socket="$MARIADB_SOCKET" \
    --tmpdir="$RUNDIR/mariadb-tmp" \
    --skip-networking --lower-case-table-names=1 --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
    --sql-mode=NO_ENGINE_SUBSTITUTION --pid-file="$RUNDIR/mariadb.pid" --log-error="$RUNDIR/mariadb.log" \
    </dev/null >/dev/null 2>&1 &
  for _ in $(seq 150); do _mdb -e "SELECT 1" >/dev/null 2>&1 && break; sleep 0.2; done
fi
_dbsum=$(cat "$ROOT"/db/*.sql | md5sum | cut -c1-32)
if [ "$(cat "$RUNDIR/db.sum" 2>/dev/null)" != "$_dbsum" ]; then
  rm -f "$RUNDIR/db.sum"
  for _d in $(_mdb -N -e "SELECT schema_name FROM information_schema.schemata WHERE schema_name NOT IN ('mysql','information_schema','performance_schema','sys')"); do
    _mdb -e "DROP DATABASE \`$_d\`"
  done
  for _f in "$ROOT"/db/*.sql; do
    case "$(basename "$_f")" in academy.sql|seed.sql) continue ;; esac
    _mdb <"$_f" || { echo "services.sh: loading $_f failed" >&2; return 1 2>/dev/null || exit 1; }
  done
  for _a in VelsazaGuest DemoAcademy AcademyTemplate; do
    _mdb -e "CREATE DATABASE \`$_a\`" && _mdb "$_a" <"$ROOT/db/academy.sql" ||
      { echo "services.sh: loading db/academy.sql into $_a failed" >&2; return 1 2>/dev/null || exit 1; }
  done
  _mdb <"$ROOT/db/seed.sql" || { echo "services.sh: loading db/seed.sql failed" >&2; return 1 2>/dev/null || exit 1; }
  echo "$_dbsum" >"$RUNDIR/db.sum"
fi
_sqldll=$ROOT/stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll
if [ ! -f "$_sqldll" ] || [ -n "$(find "$ROOT/stubs/SqlServer" \( -name '*.vb' -o -name '*.vbproj' \) -newer "$_sqldll")" ]; then
  dotnet build "$ROOT/stubs/SqlServer/SqlServer.vbproj" -nologo -v q >"$RUNDIR/sqlserver-build.log" 2>&1 ||
    { cat "$RUNDIR/sqlserver-build.log" >&2; return 1 2>/dev/null || exit 1; }
fi
_sqlid="$_sqldll $(stat -c %Y "$_sqldll") $SQL_PORT"
if [ "$(cat "$RUNDIR/sqlserver.id" 2>/dev/null)" != "$_sqlid" ] || ! (exec 3<>"/dev/tcp/127.0.0.1/$SQL_PORT") 2>/dev/null; then
  _pid=$(cat "$RUNDIR/sqlserver.pid" 2>/dev/null || true)
  if [ -n "$_pid" ] && kill -0 "$_pid" 2>/dev/null; then kill "$_pid"; sleep 0.5; fi
  setsid dotnet "$_sqldll" "$SQL_PORT" >"$RUNDIR/sqlserver.log" 2>&1 </dev/null &
  echo $! >"$RUNDIR/sqlserver.pid"
  echo "$_sqlid" >"$RUNDIR/sqlserver.id"
  for _ in $(seq 150); do
    grep -q "listening" "$RUNDIR/sqlserver.log" 2>/dev/null && break
    kill -0 "$(cat "$RUNDIR/sqlserver.pid")" 2>/dev/null || break
    sleep 0.1
  done
  if ! grep -q "listening" "$RUNDIR/sqlserver.log" 2>/dev/null; then
    echo "services.sh: the SQL Server stand-in did not start (port $SQL_PORT in use?)" >&2; cat "$RUNDIR/sqlserver.log" >&2
    rm -f "$RUNDIR/sqlserver.id"; return 1 2>/dev/null || exit 1
  fi
fi
bash "$ROOT/scripts/setreg.sh" DB_SERVER "127.0.0.1,$SQL_PORT"
# Windows keeps the processor's name in HKLM\HARDWARE; Velsaza's login record (WritingSystemLog) reads it there.
bash "$ROOT/scripts/setreg.sh" ProcessorNameString "$(sed -n 's/^model name\s*: //p' /proc/cpuinfo | head -1)" 'HARDWARE\DESCRIPTION\System\CentralProcessor\0'

# ---- update server (AutoUpdater) ----
# python3's http.server serves $UPDATE_DIR (a copy of stubs/UpdateServer/UpdateList.xml whose SetIp/SetPort name the
# SQL Server stand-in, files published by scripts/publish-update.sh under files/) on 127.0.0.1:$UPDATE_PORT;
# the registry value UPDATE_XML points the programs at it.
UPDATE_PORT=${UPDATE_PORT:-8731}
UPDATE_DIR=${UPDATE_DIR:-$RUNDIR/update}
mkdir -p "$UPDATE_DIR/files"
[ -f "$UPDATE_DIR/UpdateList.xml" ] || cp "$ROOT/stubs/UpdateServer/UpdateList.xml" "$UPDATE_DIR/"
sed -i -e "s#http://127.0.0.1:[0-9]*/files/#http://127.0.0.1:$UPDATE_PORT/files/#" \
  -e "s#<SetPort>[0-9]*</SetPort>#<SetPort>${SQL_PORT:-11433}</SetPort>#" "$UPDATE_DIR/UpdateList.xml"
if ! (exec 3<>"/dev/tcp/127.0.0.1/$UPDATE_PORT") 2>/dev/null; then
  setsid /usr/bin/python3 -m http.server "$UPDATE_PORT" --bind 127.0.0.1 --directory "$UPDATE_DIR" \
    >"$RUNDIR/update-server.log" 2>&1 </dev/null &
  for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$UPDATE_PORT") 2>/dev/null && break; sleep 0.1; done
fi
bash "$ROOT/scripts/setreg.sh" UPDATE_XML "http://127.0.0.1:$UPDATE_PORT/UpdateList.xml"

# ---- CID manager stand-in ----

# ---- FTP server ----
# Debian's pyftpdlib (stubs/FtpServer/ftp_server.py, any login) serves $FTP_DIR on 127.0.0.1:$FTP_PORT for the board's
# attachments and the photo uploads; the registry value FTP_SERVER points the programs' FtpConnection at it, and
# FTP_PASSWORD gives the event photo upload its login password (the one in the code stays encrypted).
FTP_PORT=${FTP_PORT:-2121}
FTP_DIR=${FTP_DIR:-$RUNDIR/ftp}
mkdir -p "$FTP_DIR"
if ! (exec 3<>"/dev/tcp/127.0.0.1/$FTP_PORT") 2>/dev/null; then
  setsid /usr/bin/python3 "$ROOT/stubs/FtpServer/ftp_server.py" "$FTP_PORT" "$FTP_DIR" >"$RUNDIR/ftp-server.log" 2>&1 </dev/null &
  for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$FTP_PORT") 2>/dev/null && break; sleep 0.1; done
fi
bash "$ROOT/scripts/setreg.sh" FTP_SERVER "127.0.0.1:$FTP_PORT"
bash "$ROOT/scripts/setreg.sh" FTP_PASSWORD stand-in

# ---- mail (SMTP) ----
# Debian's aiosmtpd keeps every message it receives in the maildir $MAIL_DIR (new/); the registry values
# SMTP_SERVER/SMTP_PORT/SMTP_PASSWORD point ValreTra's DF_EMAIL at it. DB_USER/DB_PASSWORD give ValreTra's DBCONN
# an account for the stand-in (which checks none).
SMTP_PORT=${SMTP_PORT:-2525}
MAIL_DIR=${MAIL_DIR:-$RUNDIR/mail}
mkdir -p "$MAIL_DIR/new" "$MAIL_DIR/cur" "$MAIL_DIR/tmp"
if ! (exec 3<>"/dev/tcp/127.0.0.1/$SMTP_PORT") 2>/dev/null; then
  setsid /usr/bin/python3 -m aiosmtpd -n -l "127.0.0.1:$SMTP_PORT" -c aiosmtpd.handlers.Mailbox "$MAIL_DIR" \
    >"$RUNDIR/smtp.log" 2>&1 </dev/null &
  for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$SMTP_PORT") 2>/dev/null && break; sleep 0.1; done
fi
bash "$ROOT/scripts/setreg.sh" SMTP_SERVER 127.0.0.1
bash "$ROOT/scripts/setreg.sh" SMTP_PORT "$SMTP_PORT"
bash "$ROOT/scripts/setreg.sh" SMTP_PASSWORD stand-in
bash "$ROOT/scripts/setreg.sh" DB_USER sa
bash "$ROOT/scripts/setreg.sh" DB_PASSWORD stand-in
export MAIL_DIR
# The notice lists ValreTra's DF_NOTICE reads: python3's http.server over stubs/NoticeServer, named by NOTICE_SERVER.
NOTICE_PORT=${NOTICE_PORT:-8741}
if ! (exec 3<>"/dev/tcp/127.0.0.1/$NOTICE_PORT") 2>/dev/null; then
  setsid /usr/bin/python3 -m http.server "$NOTICE_PORT" --bind 127.0.0.1 --directory "$ROOT/stubs/NoticeServer" \
    >"$RUNDIR/notice-server.log" 2>&1 </dev/null &
  for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$NOTICE_PORT") 2>/dev/null && break; sleep 0.1; done
fi
bash "$ROOT/scripts/setreg.sh" NOTICE_SERVER "http://127.0.0.1:$NOTICE_PORT"
# The real-name check the sign-up wizard (frmRegister) asks: python3's http.server over stubs/NameCheck, named by NAMECHECK_SERVER.
NAMECHECK_PORT=${NAMECHECK_PORT:-$((NOTICE_PORT + 10))}
if ! (exec 3<>"/dev/tcp/127.0.0.1/$NAMECHECK_PORT") 2>/dev/null; then
  setsid /usr/bin/python3 -m http.server "$NAMECHECK_PORT" --bind 127.0.0.1 --directory "$ROOT/stubs/NameCheck" \
    >"$RUNDIR/namecheck-server.log" 2>&1 </dev/null &
  for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$NAMECHECK_PORT") 2>/dev/null && break; sleep 0.1; done
fi
bash "$ROOT/scripts/setreg.sh" NAMECHECK_SERVER "http://127.0.0.1:$NAMECHECK_PORT"

# ---- printer (CUPS PDF) ----
# CUPS with printer-driver-cups-pdf: each copy's queue PDF-<n> (n from RUNDIR) writes every print job as a PDF file
# into its $PDF_DIR (cups-pdf:/<n> reads /etc/cups/cups-pdf-<n>.conf, cups-pdf's Out directory); PRINTER makes it the
# programs' default printer (Mono's printing finds it through libcups), so copies running side by side keep their PDFs apart.
PDF_DIR=${PDF_DIR:-$RUNDIR/pdf}
mkdir -p "$PDF_DIR" && chmod 1777 "$PDF_DIR"
_pdfn=$(printf %s "$RUNDIR" | cksum | cut -d' ' -f1)
PRINTER=PDF-$_pdfn
if [ -w /etc/cups ] && ! grep -qx "Out $PDF_DIR" "/etc/cups/cups-pdf-$_pdfn.conf" 2>/dev/null; then
  sed -e "s#^Out .*#Out $PDF_DIR#" -e "s#^\#*AnonDirName .*#AnonDirName $PDF_DIR#" /etc/cups/cups-pdf.conf >"/etc/cups/cups-pdf-$_pdfn.conf"
fi
if ! lpstat -r 2>/dev/null | grep -q "is running"; then
  "$(_sbin cupsd)" >/dev/null 2>&1 || true
  for _ in $(seq 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.1; done
fi
lpstat -p "$PRINTER" >/dev/null 2>&1 || lpadmin -p "$PRINTER" -E -v "cups-pdf:/$_pdfn" -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null || true
[ "$(lpstat -d 2>/dev/null | sed "s/.*: //")" = "$PRINTER" ] || lpadmin -d "$PRINTER" 2>/dev/null || true
export PDF_DIR PRINTER
