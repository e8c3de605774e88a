#!/usr/bin/env bash
# Starts the local services and stand-ins the programs and tests need (idempotent).
# Sourced by scripts/test.sh and scripts/run.sh; ROOT is the checkout.
ROOT=${ROOT:-$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)}
RUNDIR=${RUNDIR:-/tmp/academy-run}
mkdir -p "$RUNDIR"

# ---- database: MariaDB, the schema in db/, the SQL Server stand-in, the DB_SERVER setting ----

# ---- update server (AutoUpdater) ----

# ---- CID manager stand-in ----

# ---- FTP server ----

# ---- mail (SMTP) ----

# ---- printer (CUPS PDF) ----
