#!/usr/bin/env bash
# Starts the local services and stand-ins the programs and tests need (idempotent).
# Sourced by scripts/test.sh and scripts/run.sh; ROOT is the checkout.
ROOT=${ROOT:-$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)}
RUNDIR=${RUNDIR:-/tmp/academy-run}
mkdir -p "$RUNDIR"

# ---- database: MariaDB, the schema in db/, the SQL Server stand-in, the DB_SERVER setting ----

# ---- update server (AutoUpdater) ----
# python3's http.server serves $UPDATE_DIR (a copy of stubs/UpdateServer/UpdateList.xml, files published by
# scripts/publish-update.sh under files/) on 127.0.0.1:$UPDATE_PORT; the registry value UPDATE_XML points the programs at it.
UPDATE_PORT=${UPDATE_PORT:-8731}
UPDATE_DIR=${UPDATE_DIR:-$RUNDIR/update}
mkdir -p "$UPDATE_DIR/files"
[ -f "$UPDATE_DIR/UpdateList.xml" ] ||
  sed "s#127.0.0.1:8731/#127.0.0.1:$UPDATE_PORT/#" "$ROOT/stubs/UpdateServer/UpdateList.xml" >"$UPDATE_DIR/UpdateList.xml"
if ! (exec 3<>"/dev/tcp/127.0.0.1/$UPDATE_PORT") 2>/dev/null; then
  setsid /usr/bin/python3 -m http.server "$UPDATE_PORT" --bind 127.0.0.1 --directory "$UPDATE_DIR" \
    >"$RUNDIR/update-server.log" 2>&1 </dev/null &
  for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$UPDATE_PORT") 2>/dev/null && break; sleep 0.1; done
fi
if [ -f "$ROOT/scripts/setreg.sh" ]; then bash "$ROOT/scripts/setreg.sh" UPDATE_XML "http://127.0.0.1:$UPDATE_PORT/UpdateList.xml"; fi

# ---- CID manager stand-in ----

# ---- FTP server ----

# ---- mail (SMTP) ----

# ---- printer (CUPS PDF) ----
