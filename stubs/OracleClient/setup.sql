-- Stand-in for the Oracle server: what the project's SQL needs and PostgreSQL with orafce lacks.
-- Run once per database, as a superuser. Every connection of the stand-in client searches
-- "<user>", public, oracle, pg_catalog, so these definitions come before PostgreSQL's own.
create extension if not exists orafce;
-- The client's NLS_DATE_FORMAT is DD/MM/YYYY: dates given as text read day first.
do $$ begin execute format('alter database %I set datestyle = %L', current_database(), 'ISO, DMY'); end $$;

-- '' is NULL in Oracle: concatenation skips NULLs, replace(x, y, NULL) removes y.
create or replace function public.ora_concat(a text, b text) returns text
  language sql immutable as $$ select nullif(concat(a, b), '') $$;
-- A number is written as Oracle does, without trailing zeros.
create or replace function public.ora_texto(a anynonarray) returns text language sql immutable as $$
  select case when pg_typeof(a) = 'numeric'::regtype then trim_scale(a::text::numeric)::text else a::text end $$;
create or replace function public.ora_concat(a anynonarray, b text) returns text
  language sql immutable as $$ select nullif(concat(public.ora_texto(a), b), '') $$;
create or replace function public.ora_concat(a text, b anynonarray) returns text
  language sql immutable as $$ select nullif(concat(a, public.ora_texto(b)), '') $$;
drop operator if exists public.|| (text, text);
drop operator if exists public.|| (numeric, text);
drop operator if exists public.|| (text, numeric);
drop operator if exists public.|| (anynonarray, text);
drop operator if exists public.|| (text, anynonarray);
create operator public.|| (leftarg = text, rightarg = text, function = public.ora_concat);
create operator public.|| (leftarg = anynonarray, rightarg = text, function = public.ora_concat);
create operator public.|| (leftarg = text, rightarg = anynonarray, function = public.ora_concat);

create or replace function public.replace(a text, b text, c text) returns text
  language sql immutable as $$ select nullif(pg_catalog.replace(a, b, coalesce(c, '')), '') $$;
create or replace function public.replace(a text, b text) returns text
  language sql immutable as $$ select nullif(pg_catalog.replace(a, b, ''), '') $$;

-- Oracle date arithmetic: date - date = days as a number; date +/- n = date.
create or replace function public.ora_dias(a timestamp, b timestamp) returns numeric
  language sql immutable as $$ select trim_scale((extract(epoch from (a OPERATOR(pg_catalog.-) b)) / 86400)::numeric) $$;
create or replace function public.ora_mais(a timestamp, n numeric) returns timestamp
  language sql immutable as $$ select a + n * interval '1 day' $$;
create or replace function public.ora_menos(a timestamp, n numeric) returns timestamp
  language sql immutable as $$ select a - n * interval '1 day' $$;
drop operator if exists public.- (timestamp, timestamp);
drop operator if exists public.+ (timestamp, numeric);
drop operator if exists public.- (timestamp, numeric);
create operator public.- (leftarg = timestamp, rightarg = timestamp, function = public.ora_dias);
create operator public.+ (leftarg = timestamp, rightarg = numeric, function = public.ora_mais);
create operator public.- (leftarg = timestamp, rightarg = numeric, function = public.ora_menos);

-- trunc of a date keeps the day; trunc of a number with a text scale.
create or replace function public.trunc(a timestamp) returns timestamp
  language sql immutable as $$ select date_trunc('day', a) $$;
create or replace function public.trunc(a numeric, casas text) returns numeric
  language sql immutable as $$ select pg_catalog.trunc(a, casas::int) $$;

-- Oracle converts a number to text where a text function is given one.
create or replace function public.rpad(a numeric, n integer, c text) returns text
  language sql immutable as $$ select pg_catalog.rpad(a::text, n, c) $$;
create or replace function public.lpad(a numeric, n integer, c text) returns text
  language sql immutable as $$ select pg_catalog.lpad(a::text, n, c) $$;
create or replace function public.rpad(a numeric, n integer) returns text
  language sql immutable as $$ select pg_catalog.rpad(a::text, n) $$;
create or replace function public.lpad(a numeric, n integer) returns text
  language sql immutable as $$ select pg_catalog.lpad(a::text, n) $$;
create or replace function public.to_char(a text) returns text
  language sql immutable as $$ select a $$;
-- Month and day names in the session's language (lc_time, which the client sets from NLS_LANG).
create or replace function public.to_char(a timestamp, f text) returns text language sql stable as
  $$ select pg_catalog.to_char(a, regexp_replace(f, '(?<!tm)(month|mon|day|dy)', 'TM\1', 'gi')) $$;
