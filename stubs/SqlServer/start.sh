#!/bin/bash
# Starts the SQL Server stand-in (not SQL Server): PostgreSQL, the database RENVALIN with its login,
# the stand-in on 127.0.0.1:1433, and loads the schema through the stand-in's T-SQL rewriting.
# Usage: start.sh [schema.sql]   loads the given schema; without one, ../../src/Schema.sql only into a new database
set -e
HERE="$(cd "$(dirname "$0")" && pwd)"
SCHEMA="${1:-$HERE/../../src/Schema.sql}"
PORT="${SQLSTANDIN_PORT:-1433}"
LOG="${SQLSTANDIN_LOG:-/tmp/sqlserver-standin.log}"
PGBIN=/usr/lib/postgresql/15/bin
export PGPORT="${PGPORT:-5432}"
EXE="$HERE/bin/Debug/SqlServerStandIn.exe"

as_postgres() { if [ "$(id -u)" = 0 ]; then su postgres -s /bin/bash -c "$*"; else bash -c "$*"; fi; }

# 1. PostgreSQL on 127.0.0.1:$PGPORT (the Debian cluster, else a cluster of our own)
if ! as_postgres "psql -h 127.0.0.1 -p $PGPORT -U postgres -Atc 'select 1' >/dev/null 2>&1" && \
   ! as_postgres "psql -p $PGPORT -Atc 'select 1' >/dev/null 2>&1"; then
  if pg_lsclusters -h 2>/dev/null | grep -q '^15 *main'; then
    pg_ctlcluster 15 main start
  else
    DATA=${PGDATA_STANDIN:-/var/tmp/renvalin-pg}
    if [ ! -f "$DATA/PG_VERSION" ]; then
      mkdir -p "$DATA" && chown postgres "$DATA"
      as_postgres "$PGBIN/initdb -D $DATA -U postgres --auth-local=trust --auth-host=scram-sha-256 -E UTF8 >/dev/null"
    fi
    as_postgres "$PGBIN/pg_ctl -D $DATA -l $DATA/log -o '-k /tmp -h 127.0.0.1 -p $PGPORT' -w start >/dev/null"
  fi
  for i in $(seq 30); do as_postgres "psql -p $PGPORT -h /var/run/postgresql -Atc 'select 1' >/dev/null 2>&1 || psql -p $PGPORT -h /tmp -Atc 'select 1' >/dev/null 2>&1" && break; sleep 1; done
fi
PSQL="psql -p $PGPORT -v ON_ERROR_STOP=1 -Atq"
as_postgres "$PSQL -c 'select 1' >/dev/null 2>&1" || PSQL="$PSQL -h /tmp"

# 2. Login role and database (RENVALIN folds to renvalin; RENVALIN_DB names another, e.g. for a test run of its own)
DB=$(echo "${RENVALIN_DB:-renvalin}" | tr A-Z a-z)
as_postgres "$PSQL -c \"DO \\\$\\\$ BEGIN IF NOT EXISTS (SELECT 1 FROM pg_roles WHERE rolname = 'renvalin') THEN CREATE ROLE renvalin LOGIN PASSWORD 'renvalin'; END IF; END \\\$\\\$;\""
as_postgres "$PSQL -c \"SELECT 1 FROM pg_database WHERE datname = '$DB'\"" | grep -q 1 && [ -z "${1:-}" ] && SCHEMA=
as_postgres "$PSQL -c \"SELECT 1 FROM pg_database WHERE datname = '$DB'\"" | grep -q 1 || \
  as_postgres "$PSQL -c 'CREATE DATABASE $DB OWNER renvalin ENCODING UTF8 TEMPLATE template0'"

# 3. Build the stand-in if needed
if [ ! -f "$EXE" ] || [ -n "$(find "$HERE" -maxdepth 1 \( -name '*.vb' -o -name '*.vbproj' \) -newer "$EXE")" ]; then
  (cd "$HERE" && dotnet build -nologo -v q) >/dev/null
fi

# 4. Start it unless something already listens on the port
listening() { (exec 3<>/dev/tcp/127.0.0.1/$PORT) 2>/dev/null; }
if ! listening; then
  nohup mono "$EXE" "$PORT" >>"$LOG" 2>&1 </dev/null &
  for i in $(seq 60); do listening && break; sleep 0.5; done
  listening || { echo "SQL Server stand-in did not start; see $LOG" >&2; exit 1; }
fi

# 5. Load the schema through the stand-in's rewriting
if [ -z "$SCHEMA" ]; then
  :
elif [ -f "$SCHEMA" ]; then
  mono "$EXE" --load "$SCHEMA" "$DB"
else
  echo "schema $SCHEMA not found; skipped" >&2
fi
