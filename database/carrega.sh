#!/bin/bash
# Starts PostgreSQL 15 and MariaDB where they are down and (re)creates the web shop's database
# taltavex1 (003, root over TCP with the password pedidoweb.exe.config gives) and the database stand-in: the orafce setup of
# stubs/OracleClient in the databases "belvebex" (the server) and "notebook" (a notebook's local
# copy, filled by 004), the DBA login "system", the role and schema "belvebex", its tables and seed.
set -e
cd "$(dirname "$0")/.."
pg_lsclusters -h | grep -q online || pg_ctlcluster 15 main start
for i in $(seq 30); do su postgres -c "pg_isready -q" && break; sleep 1; done
export PGOPTIONS="-c client_min_messages=warning"
psql_pg() { su postgres -c "psql -q -v ON_ERROR_STOP=1 $*"; }
for banco in belvebex notebook; do
  psql_pg -d postgres -c "\"drop database if exists $banco with (force)\""
  psql_pg -d postgres -c "\"drop role if exists $banco\""
  psql_pg -d postgres -c "\"create database $banco\""
  psql_pg -d $banco -f stubs/OracleClient/setup.sql
done
# Oracle's DBA login of every database.
psql_pg -d postgres -c "\"drop role if exists system\""
psql_pg -d postgres -c "\"drop role if exists atualiza\""
psql_pg -d postgres -c "\"create role system login superuser password 'manager'\""
psql_pg -d postgres -c "\"create role belvebex login password 'belvebex'\""
psql_pg -d belvebex -c "\"create schema belvebex authorization belvebex\""
psql_pg -d belvebex -c "\"create schema pkgbelvebex authorization belvebex\""
cat <(echo "set role belvebex; set search_path = belvebex, public, oracle, pg_catalog;") database/belvebex.sql database/seed.sql \
  | su postgres -c "psql -q -v ON_ERROR_STOP=1 -d belvebex" >/dev/null
# The update server of 005 (stand-in), in the same database.
cat <(echo "set search_path = public, oracle, pg_catalog;") stubs/Atualizacao/atualizacao.sql \
  | su postgres -c "psql -q -v ON_ERROR_STOP=1 -d belvebex" >/dev/null
# The web shop (003) on MariaDB.
if ! mariadb-admin ping >/dev/null 2>&1; then
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  (mysqld_safe >/dev/null 2>&1 &)
  for i in $(seq 30); do mariadb-admin ping >/dev/null 2>&1 && break; sleep 1; done
fi
mariadb -e "ALTER USER root@localhost IDENTIFIED VIA unix_socket OR mysql_native_password USING PASSWORD('<password>')"
mariadb < database/taltavex1.sql
