#!/usr/bin/env bash
# Stand-in for SQL Server: installs PostgreSQL from Debian's packages where it is missing, starts a
# server of its own on localhost, and makes the planning database anew for role planuser01.
# Use: inicia.sh DATABASE PASSWORD [PORT]   (the caller's BDPLProdEsquema, BDPLProdPassInt and
# the port of BDPLProdServInt)
set -euo pipefail
BD=${1:?database}; CLAVE=${2:?password}; PUERTO=${3:-5432}
AQUI=$(cd "$(dirname "$0")" && pwd)
if ! ls /usr/lib/postgresql/*/bin/pg_ctl >/dev/null 2>&1; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y postgresql
fi
BIN=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -n 1)
DATOS=/var/lib/postgresql/sqlserver-sustituto
if [ ! -f "$DATOS/PG_VERSION" ]; then
    mkdir -p "$DATOS"
    chown postgres "$DATOS"
    su postgres -c "$BIN/initdb -D $DATOS -U postgres --auth-local=trust --auth-host=scram-sha-256" >/dev/null
fi
if ! su postgres -c "$BIN/pg_ctl -D $DATOS status" >/dev/null 2>&1; then
    su postgres -c "$BIN/pg_ctl -D $DATOS -l $DATOS/servidor.log -w -o '-p $PUERTO -k /tmp -c listen_addresses=localhost' start" >/dev/null
fi
psql() { su postgres -c "PGOPTIONS='-c client_min_messages=warning' psql -h /tmp -p $PUERTO -v ON_ERROR_STOP=1 -q $*"; }
psql "-U postgres -d postgres" <<SQL
DO \$\$ BEGIN
    IF NOT EXISTS (SELECT 1 FROM pg_roles WHERE rolname = 'planuser01') THEN CREATE ROLE planuser01 LOGIN; END IF;
END \$\$;
ALTER ROLE planuser01 PASSWORD '${CLAVE//\'/\'\'}';
DROP DATABASE IF EXISTS "$BD" WITH (FORCE);
CREATE DATABASE "$BD" OWNER planuser01;
ALTER DATABASE "$BD" SET search_path = dbo, public;
SQL
psql "-U planuser01 -d '$BD'" < "$AQUI/planeamiento.sql"
echo "SQL Server stand-in: PostgreSQL on localhost:$PUERTO, database $BD"
