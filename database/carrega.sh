#!/bin/bash
# Starts PostgreSQL 15 where it is down and (re)creates the database stand-in: the orafce setup of
# stubs/OracleClient, the role and schema "belvebex", its tables and seed.
set -e
cd "$(dirname "$0")/.."
pg_lsclusters -h | grep -q online || pg_ctlcluster 15 main start
for i in $(seq 30); do su postgres -c "pg_isready -q" && break; sleep 1; done
export PGOPTIONS="-c client_min_messages=warning"
psql_pg() { su postgres -c "psql -q -v ON_ERROR_STOP=1 $*"; }
psql_pg -d postgres -c "\"drop database if exists belvebex with (force)\""
psql_pg -d postgres -c "\"drop role if exists belvebex\""
psql_pg -d postgres -c "\"create role belvebex login password 'belvebex'\""
psql_pg -d postgres -c "\"create database belvebex\""
psql_pg -d belvebex -f stubs/OracleClient/setup.sql
psql_pg -d belvebex -c "\"create schema belvebex authorization belvebex\""
cat <(echo "set role belvebex; set search_path = belvebex, public, oracle, pg_catalog;") database/belvebex.sql database/seed.sql \
  | su postgres -c "psql -q -v ON_ERROR_STOP=1 -d belvebex" >/dev/null
