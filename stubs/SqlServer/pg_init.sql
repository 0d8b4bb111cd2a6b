-- SQL Server stand-in: functions, operators and catalog views that let PostgreSQL answer the T-SQL the code sends.
-- Run by the stand-in (SqlServerStandIn --init) into every database it creates; safe to run twice.
CREATE EXTENSION IF NOT EXISTS citext;
CREATE SCHEMA IF NOT EXISTS sys;
-- datetime as SQL Server keeps it, on a grid of 1/300 s (.999 is the next second, .005 is .007), so that a value read back
-- (Tds.vb sends that grid) finds the stored one again: the clock, a string compared with a datetime
CREATE OR REPLACE FUNCTION tsql_grid(timestamp) RETURNS timestamp(3) LANGUAGE sql IMMUTABLE AS
  $$ SELECT (date_trunc('second', $1) + round(extract(microseconds FROM $1 - date_trunc('second', $1)) * 0.0003) * interval '1 second' / 300)::timestamp(3) $$;
CREATE OR REPLACE FUNCTION getdate() RETURNS timestamp(3) LANGUAGE sql STABLE AS $$ SELECT tsql_grid(localtimestamp) $$;
-- ... and every datetime a row brings into a table (a literal, a parameter, the clock): each table made or altered gets a
-- trigger that puts its datetime columns on the grid
CREATE OR REPLACE FUNCTION tsql_grid_ddl() RETURNS event_trigger LANGUAGE plpgsql AS $$ DECLARE t regclass; s text; BEGIN
  FOR t IN SELECT DISTINCT objid::regclass FROM pg_event_trigger_ddl_commands() WHERE object_type = 'table' LOOP
    SELECT string_agg(format('NEW.%I := tsql_grid(NEW.%I);', attname, attname), ' ') INTO s FROM pg_attribute
      WHERE attrelid = t AND atttypid = 'timestamp'::regtype AND attnum > 0 AND NOT attisdropped;
    IF s IS NULL THEN EXECUTE format('DROP TRIGGER IF EXISTS tsql_grid ON %s', t); CONTINUE; END IF;
    EXECUTE format('CREATE OR REPLACE FUNCTION tsql_grid_%s() RETURNS trigger LANGUAGE plpgsql AS $f$ BEGIN %s RETURN NEW; END $f$', t::oid, s);
    EXECUTE format('CREATE OR REPLACE TRIGGER tsql_grid BEFORE INSERT OR UPDATE ON %s FOR EACH ROW EXECUTE FUNCTION tsql_grid_%s()', t, t::oid);
  END LOOP; END $$;
DROP EVENT TRIGGER IF EXISTS tsql_grid;
CREATE EVENT TRIGGER tsql_grid ON ddl_command_end WHEN TAG IN ('CREATE TABLE', 'ALTER TABLE', 'CREATE TABLE AS', 'SELECT INTO') EXECUTE FUNCTION tsql_grid_ddl();
CREATE OR REPLACE FUNCTION len(text) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT length(rtrim($1, ' ')) $$;
CREATE OR REPLACE FUNCTION space(int) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT repeat(' ', $1) $$;
CREATE OR REPLACE FUNCTION replicate(text, int) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT repeat($1, $2) $$;
CREATE OR REPLACE FUNCTION charindex(text, text) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT strpos(lower($2), lower($1)) $$;
CREATE OR REPLACE FUNCTION year(timestamp) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT extract(year FROM $1)::int $$;
CREATE OR REPLACE FUNCTION month(timestamp) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT extract(month FROM $1)::int $$;
CREATE OR REPLACE FUNCTION day(timestamp) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT extract(day FROM $1)::int $$;
CREATE OR REPLACE FUNCTION round(double precision, int) RETURNS double precision LANGUAGE sql IMMUTABLE AS $$ SELECT round($1::numeric, $2)::double precision $$;
CREATE OR REPLACE FUNCTION isnumeric(text) RETURNS int LANGUAGE sql IMMUTABLE AS
  $$ SELECT CASE WHEN $1 ~ '^\s*[-+]?(\d+\.?\d*|\.\d+)([eE][-+]?\d+)?\s*$' THEN 1 ELSE 0 END $$;
CREATE OR REPLACE FUNCTION isdate(text) RETURNS int LANGUAGE plpgsql IMMUTABLE AS
  $$ BEGIN IF $1 IS NULL OR $1 !~ '\d' THEN RETURN 0; END IF; PERFORM $1::timestamp; RETURN 1;
     EXCEPTION WHEN others THEN RETURN 0; END $$;
-- datepart names as T-SQL writes them (the translator quotes the first argument)
CREATE OR REPLACE FUNCTION tsql_part(text) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE lower($1) WHEN 'yy' THEN 'year' WHEN 'yyyy' THEN 'year' WHEN 'year' THEN 'year'
    WHEN 'mm' THEN 'month' WHEN 'm' THEN 'month' WHEN 'month' THEN 'month' WHEN 'dd' THEN 'day' WHEN 'd' THEN 'day'
    WHEN 'day' THEN 'day' WHEN 'dy' THEN 'doy' WHEN 'y' THEN 'doy' WHEN 'dayofyear' THEN 'doy' WHEN 'hh' THEN 'hour' WHEN 'hour' THEN 'hour'
    WHEN 'mi' THEN 'minute' WHEN 'n' THEN 'minute' WHEN 'minute' THEN 'minute' WHEN 'ss' THEN 'second' WHEN 's' THEN 'second'
    WHEN 'second' THEN 'second' WHEN 'ms' THEN 'millisecond' WHEN 'millisecond' THEN 'millisecond'
    WHEN 'wk' THEN 'week' WHEN 'ww' THEN 'week' WHEN 'week' THEN 'week' WHEN 'dw' THEN 'dow' WHEN 'weekday' THEN 'dow'
    WHEN 'qq' THEN 'quarter' WHEN 'q' THEN 'quarter' WHEN 'quarter' THEN 'quarter' ELSE lower($1) END $$;
CREATE OR REPLACE FUNCTION dateadd(text, numeric, timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE tsql_part($1) WHEN 'quarter' THEN $3 + make_interval(months => 3 * trunc($2)::int)
    WHEN 'week' THEN $3 + make_interval(days => 7 * trunc($2)::int) WHEN 'doy' THEN $3 + make_interval(days => trunc($2)::int)
    WHEN 'dow' THEN $3 + make_interval(days => trunc($2)::int) WHEN 'millisecond' THEN $3 + trunc($2) * interval '1 millisecond'
    ELSE $3 + trunc($2) * ('1 ' || tsql_part($1))::interval END $$;
CREATE OR REPLACE FUNCTION datediff(text, timestamp, timestamp) RETURNS int LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE tsql_part($1)
    WHEN 'year' THEN extract(year FROM $3)::int - extract(year FROM $2)::int
    WHEN 'quarter' THEN (extract(year FROM $3)::int * 4 + extract(quarter FROM $3)::int) - (extract(year FROM $2)::int * 4 + extract(quarter FROM $2)::int)
    WHEN 'month' THEN (extract(year FROM $3)::int * 12 + extract(month FROM $3)::int) - (extract(year FROM $2)::int * 12 + extract(month FROM $2)::int)
    WHEN 'week' THEN ((date_trunc('day', $3)::date - extract(dow FROM $3)::int) - (date_trunc('day', $2)::date - extract(dow FROM $2)::int)) / 7
    WHEN 'hour' THEN (extract(epoch FROM date_trunc('hour', $3) - date_trunc('hour', $2)) / 3600)::int
    WHEN 'minute' THEN (extract(epoch FROM date_trunc('minute', $3) - date_trunc('minute', $2)) / 60)::int
    WHEN 'second' THEN extract(epoch FROM date_trunc('second', $3) - date_trunc('second', $2))::int
    WHEN 'millisecond' THEN (extract(epoch FROM $3 - $2) * 1000)::int
    ELSE $3::date - $2::date END $$;
CREATE OR REPLACE FUNCTION datepart(text, timestamp) RETURNS int LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE tsql_part($1) WHEN 'dow' THEN extract(dow FROM $2)::int + 1 ELSE date_part(tsql_part($1), $2)::int END $$;
-- CONVERT(string type, x, style): the translator calls tsql_fmt(x, style)
CREATE OR REPLACE FUNCTION tsql_fmt(timestamp, int) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT to_char($1, CASE $2 WHEN 111 THEN 'YYYY/MM/DD' WHEN 112 THEN 'YYYYMMDD' WHEN 108 THEN 'HH24:MI:SS'
    WHEN 120 THEN 'YYYY-MM-DD HH24:MI:SS' WHEN 20 THEN 'YYYY-MM-DD HH24:MI:SS' WHEN 121 THEN 'YYYY-MM-DD HH24:MI:SS.MS'
    WHEN 21 THEN 'YYYY-MM-DD HH24:MI:SS.MS' WHEN 23 THEN 'YYYY-MM-DD' WHEN 126 THEN 'YYYY-MM-DD"T"HH24:MI:SS.MS'
    WHEN 101 THEN 'MM/DD/YYYY' WHEN 102 THEN 'YYYY.MM.DD' WHEN 103 THEN 'DD/MM/YYYY' WHEN 104 THEN 'DD.MM.YYYY'
    WHEN 105 THEN 'DD-MM-YYYY' WHEN 110 THEN 'MM-DD-YYYY' WHEN 114 THEN 'HH24:MI:SS:MS' WHEN 11 THEN 'YY/MM/DD'
    WHEN 12 THEN 'YYMMDD' WHEN 1 THEN 'MM/DD/YY' ELSE 'Mon FMDD YYYY FMHH12:MIAM' END) $$;
CREATE OR REPLACE FUNCTION tsql_fmt(text, int) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT $1 $$;
CREATE OR REPLACE FUNCTION tsql_fmt(double precision, int) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT $1::text $$;
CREATE OR REPLACE FUNCTION tsql_fmt(numeric, int) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT $1::text $$;
CREATE OR REPLACE FUNCTION tsql_addday(timestamp, double precision) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$ SELECT $1 + $2 * interval '1 day' $$;
CREATE OR REPLACE FUNCTION tsql_subday(timestamp, double precision) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$ SELECT $1 - $2 * interval '1 day' $$;
DO $$ BEGIN
  -- '+' joins strings as in T-SQL; datetime +/- number adds days
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+' AND oprleft = 'text'::regtype AND oprright = 'text'::regtype) THEN
    CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat);
    CREATE OPERATOR + (LEFTARG = timestamp, RIGHTARG = double precision, FUNCTION = tsql_addday);
    CREATE OPERATOR - (LEFTARG = timestamp, RIGHTARG = double precision, FUNCTION = tsql_subday);
  END IF;
END $$;
-- object_id(N'[dbo].[NAME]') and the catalog views the version scripts read
CREATE OR REPLACE FUNCTION object_id(text) RETURNS int LANGUAGE sql STABLE AS $$
  SELECT c.oid::int FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace
  WHERE n.nspname = 'public' AND c.relname = lower(regexp_replace(regexp_replace($1, '^(\[?dbo\]?\.)', '', 'i'), '[\[\]]', '', 'g')) $$;
CREATE OR REPLACE FUNCTION objectproperty(int, text) RETURNS int LANGUAGE sql STABLE AS $$
  SELECT CASE WHEN lower($2) = 'isusertable' THEN (SELECT CASE relkind WHEN 'r' THEN 1 ELSE 0 END FROM pg_class WHERE oid = $1::oid)
              WHEN lower($2) = 'isview' THEN (SELECT CASE relkind WHEN 'v' THEN 1 ELSE 0 END FROM pg_class WHERE oid = $1::oid) ELSE 0 END $$;
CREATE OR REPLACE VIEW sys.objects AS SELECT c.oid::int AS object_id, c.relname::citext AS name,
  (CASE c.relkind WHEN 'r' THEN 'U' WHEN 'v' THEN 'V' ELSE 'IT' END)::citext AS type
  FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace WHERE n.nspname = 'public' AND c.relkind IN ('r', 'v');
CREATE OR REPLACE VIEW sys.tables AS SELECT * FROM sys.objects WHERE type = 'U';
CREATE OR REPLACE VIEW sys.views AS SELECT * FROM sys.objects WHERE type = 'V';
CREATE OR REPLACE VIEW public.sysobjects AS SELECT object_id AS id, name, type AS xtype FROM sys.objects;
CREATE OR REPLACE VIEW sys.databases AS SELECT datname::citext AS name, oid::int AS database_id FROM pg_database WHERE NOT datistemplate;
-- nvarchar compared with a number (e.g. a code passed as a Decimal parameter): SQL Server converts the string to the number
CREATE OR REPLACE FUNCTION tsql_cmpnum(text) RETURNS numeric LANGUAGE sql IMMUTABLE AS
  $$ SELECT CASE WHEN btrim($1) = '' THEN 0 WHEN $1 ~ '^\s*[-+]?(\d+\.?\d*|\.\d+)\s*$' THEN btrim($1)::numeric END $$;
CREATE OR REPLACE FUNCTION tsql_eqn(citext, numeric) RETURNS boolean LANGUAGE sql IMMUTABLE AS
  $$ SELECT tsql_cmpnum($1) = $2 $$;
CREATE OR REPLACE FUNCTION tsql_eqn(numeric, citext) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT tsql_eqn($2, $1) $$;
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '=' AND oprleft = 'citext'::regtype AND oprright = 'numeric'::regtype) THEN
    CREATE OPERATOR = (LEFTARG = citext, RIGHTARG = numeric, FUNCTION = tsql_eqn);
    CREATE OPERATOR = (LEFTARG = numeric, RIGHTARG = citext, FUNCTION = tsql_eqn);
  END IF;
END $$;
-- SUM keeps the argument's type as in T-SQL (PostgreSQL's sum(int) gives bigint); the translator writes SUM( as tsql_sum(
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_proc WHERE proname = 'tsql_sum') THEN
    CREATE AGGREGATE tsql_sum(integer) (SFUNC = int4pl, STYPE = integer);
    CREATE AGGREGATE tsql_sum(bigint) (SFUNC = int8pl, STYPE = bigint);
    CREATE AGGREGATE tsql_sum(numeric) (SFUNC = numeric_add, STYPE = numeric);
    CREATE AGGREGATE tsql_sum(double precision) (SFUNC = float8pl, STYPE = double precision);
  END IF;
END $$;
-- Implicit conversions of T-SQL between strings and numbers/datetimes (the type of higher precedence wins):
-- nvarchar + int is arithmetic, int = '' compares with 0, datetime = '' with 1900-01-01. citext + citext stays
-- concatenation (so that citext + an untyped literal finds it before the numeric forms).
CREATE OR REPLACE FUNCTION tsql_cat(citext, citext) RETURNS citext LANGUAGE sql IMMUTABLE AS $$ SELECT ($1::text || $2::text)::citext $$;
CREATE OR REPLACE FUNCTION tsql_dt(text) RETURNS timestamp LANGUAGE sql IMMUTABLE AS
  $$ SELECT CASE WHEN btrim($1) = '' THEN timestamp '1900-01-01' ELSE tsql_grid($1::timestamp) END $$;
DO $$ DECLARE s text; n text; o text; f text; BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+' AND oprleft = 'citext'::regtype AND oprright = 'citext'::regtype) THEN
    CREATE OPERATOR + (LEFTARG = citext, RIGHTARG = citext, FUNCTION = tsql_cat);
  END IF;
  FOREACH s IN ARRAY ARRAY['citext', 'text'] LOOP
    FOREACH n IN ARRAY ARRAY['smallint', 'integer', 'bigint', 'numeric', 'double precision'] LOOP
      FOREACH o IN ARRAY ARRAY['+', '-', '*', '/', '=', '<>', '<', '>', '<=', '>='] LOOP
        CONTINUE WHEN EXISTS (SELECT 1 FROM pg_operator WHERE oprname = o AND oprleft = s::regtype AND oprright = n::regtype);
        f := 'tsql_op' || (SELECT count(*) FROM pg_proc WHERE proname LIKE 'tsql_op%');
        IF o IN ('+', '-', '*', '/') THEN
          EXECUTE format('CREATE FUNCTION %s(%s, %s) RETURNS %s LANGUAGE sql IMMUTABLE AS $f$ SELECT CASE WHEN btrim($1) = %L THEN 0 ELSE btrim($1)::%s END %s $2 $f$',
            f, s, n, n, '', n, o);
          EXECUTE format('CREATE FUNCTION %s(%s, %s) RETURNS %s LANGUAGE sql IMMUTABLE AS $f$ SELECT $1 %s CASE WHEN btrim($2) = %L THEN 0 ELSE btrim($2)::%s END $f$',
            f || 'r', n, s, n, o, '', n);
        ELSE
          EXECUTE format('CREATE FUNCTION %s(%s, %s) RETURNS boolean LANGUAGE sql IMMUTABLE AS $f$ SELECT tsql_cmpnum($1) %s $2::numeric $f$', f, s, n, o);
          EXECUTE format('CREATE FUNCTION %s(%s, %s) RETURNS boolean LANGUAGE sql IMMUTABLE AS $f$ SELECT $1::numeric %s tsql_cmpnum($2) $f$', f || 'r', n, s, o);
        END IF;
        EXECUTE format('CREATE OPERATOR %s (LEFTARG = %s, RIGHTARG = %s, FUNCTION = %s)', o, s, n, f);
        EXECUTE format('CREATE OPERATOR %s (LEFTARG = %s, RIGHTARG = %s, FUNCTION = %s)', o, n, s, f || 'r');
      END LOOP;
    END LOOP;
    FOREACH o IN ARRAY ARRAY['=', '<>', '<', '>', '<=', '>='] LOOP
      CONTINUE WHEN EXISTS (SELECT 1 FROM pg_operator WHERE oprname = o AND oprleft = s::regtype AND oprright = 'timestamp'::regtype);
      f := 'tsql_op' || (SELECT count(*) FROM pg_proc WHERE proname LIKE 'tsql_op%');
      EXECUTE format('CREATE FUNCTION %s(%s, timestamp) RETURNS boolean LANGUAGE sql IMMUTABLE AS $f$ SELECT tsql_dt($1) %s $2 $f$', f, s, o);
      EXECUTE format('CREATE FUNCTION %s(timestamp, %s) RETURNS boolean LANGUAGE sql IMMUTABLE AS $f$ SELECT $1 %s tsql_dt($2) $f$', f || 'r', s, o);
      EXECUTE format('CREATE OPERATOR %s (LEFTARG = %s, RIGHTARG = timestamp, FUNCTION = %s)', o, s, f);
      EXECUTE format('CREATE OPERATOR %s (LEFTARG = timestamp, RIGHTARG = %s, FUNCTION = %s)', o, s, f || 'r');
    END LOOP;
  END LOOP;
END $$;
-- DATEADD/DATEDIFF/DATEPART with a string date (a varchar column or parameter): T-SQL converts it to datetime
CREATE OR REPLACE FUNCTION dateadd(text, numeric, text) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$ SELECT dateadd($1, $2, tsql_dt($3)) $$;
-- ... and a number sent as a string (an nvarchar parameter, '14', nvarchar + nvarchar)
CREATE OR REPLACE FUNCTION dateadd(text, text, timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$ SELECT dateadd($1, tsql_cmpnum($2), $3) $$;
CREATE OR REPLACE FUNCTION dateadd(text, text, text) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$ SELECT dateadd($1, tsql_cmpnum($2), tsql_dt($3)) $$;
CREATE OR REPLACE FUNCTION datediff(text, text, timestamp) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT datediff($1, tsql_dt($2), $3) $$;
CREATE OR REPLACE FUNCTION datediff(text, timestamp, text) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT datediff($1, $2, tsql_dt($3)) $$;
CREATE OR REPLACE FUNCTION datediff(text, text, text) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT datediff($1, tsql_dt($2), tsql_dt($3)) $$;
CREATE OR REPLACE FUNCTION datepart(text, text) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT datepart($1, tsql_dt($2)) $$;
-- ISNULL(column, ''): '' as T-SQL converts it to the column's type; the translator writes COALESCE(c, tsql_blank(c))
CREATE OR REPLACE FUNCTION tsql_blank(anyelement) RETURNS anyelement LANGUAGE plpgsql IMMUTABLE AS $$ BEGIN
  IF pg_typeof($1) IN ('timestamp'::regtype, 'date'::regtype) THEN RETURN '1900-01-01'; END IF;
  IF pg_typeof($1) IN ('smallint'::regtype, 'integer'::regtype, 'bigint'::regtype, 'numeric'::regtype, 'real'::regtype, 'double precision'::regtype) THEN RETURN 0; END IF;
  RETURN ''; END $$;
-- STR(x [, length [, decimals]]): right-aligned in length (10) characters; '*' * length when the integer part does not fit
CREATE OR REPLACE FUNCTION str(double precision, int DEFAULT 10, int DEFAULT 0) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE WHEN $1 IS NULL THEN NULL WHEN length(round($1::numeric)::text) > $2 THEN repeat('*', $2)
    ELSE lpad(round($1::numeric, greatest(0, least($3, 16, $2 - length(round($1::numeric)::text) - 1)))::text, $2) END $$;
-- Strings stored into number/datetime columns (INSERT, UPDATE SET, a string parameter): T-SQL converts them ('' = 0 / 1900-01-01)
DO $$ DECLARE s text; n text; f text; BEGIN
  FOREACH n IN ARRAY ARRAY['smallint', 'integer', 'bigint', 'numeric', 'real', 'double precision', 'timestamp', 'date'] LOOP
    f := 'tsql_to_' || replace(n, ' ', '_');
    EXECUTE format('CREATE OR REPLACE FUNCTION %s(text) RETURNS %s LANGUAGE sql IMMUTABLE AS $f$ SELECT CASE WHEN btrim($1) = %L THEN %s ELSE %s END $f$',
      f, n, '', CASE WHEN n IN ('timestamp', 'date') THEN '''1900-01-01''' ELSE '0' END,
      CASE n WHEN 'smallint' THEN 'int2in(btrim($1)::cstring)' WHEN 'integer' THEN 'int4in(btrim($1)::cstring)'
        WHEN 'bigint' THEN 'int8in(btrim($1)::cstring)' WHEN 'numeric' THEN 'numeric_in(btrim($1)::cstring, 0, -1)'
        WHEN 'real' THEN 'float4in(btrim($1)::cstring)' WHEN 'double precision' THEN 'float8in(btrim($1)::cstring)'
        WHEN 'timestamp' THEN 'timestamp_in(btrim($1)::cstring, 0, -1)' ELSE 'date_in(btrim($1)::cstring)' END);
    FOREACH s IN ARRAY ARRAY['text', 'citext', 'varchar'] LOOP
      CONTINUE WHEN EXISTS (SELECT 1 FROM pg_cast WHERE castsource = s::regtype AND casttarget = n::regtype);
      EXECUTE format('CREATE CAST (%s AS %s) WITH FUNCTION %s(text) AS ASSIGNMENT', s, n, f);
    END LOOP;
  END LOOP;
END $$;
