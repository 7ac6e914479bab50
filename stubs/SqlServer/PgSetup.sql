-- Stand-in for SQL Server's built-in functions: what the SQL Server stand-in (stubs/SqlServer)
-- installs into each new PostgreSQL database so that rewritten T-SQL finds the functions,
-- operators and casts it uses. Tables live in schema dbo, as on SQL Server.
CREATE EXTENSION IF NOT EXISTS citext;
CREATE SCHEMA IF NOT EXISTS dbo;
SET search_path = dbo, public;

-- bit compares and stores as 0/1 numbers
CREATE FUNCTION dbo.ixl_booleq(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 = ($2 <> 0)';
CREATE FUNCTION dbo.ixl_booleq(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT ($1 <> 0) = $2';
CREATE FUNCTION dbo.ixl_boolne(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 <> ($2 <> 0)';
CREATE FUNCTION dbo.ixl_boolne(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT ($1 <> 0) <> $2';
CREATE OPERATOR dbo.= (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = dbo.ixl_booleq, COMMUTATOR = =);
CREATE OPERATOR dbo.= (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = dbo.ixl_booleq, COMMUTATOR = =);
CREATE OPERATOR dbo.<> (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = dbo.ixl_boolne, COMMUTATOR = <>);
CREATE OPERATOR dbo.<> (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = dbo.ixl_boolne, COMMUTATOR = <>);
UPDATE pg_cast SET castcontext = 'a' WHERE castsource = 'integer'::regtype AND casttarget = 'boolean'::regtype;
UPDATE pg_cast SET castcontext = 'a' WHERE castsource = 'boolean'::regtype AND casttarget = 'integer'::regtype;
CREATE FUNCTION dbo.ixl_num2bool(numeric) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 <> 0';
CREATE CAST (numeric AS boolean) WITH FUNCTION dbo.ixl_num2bool(numeric) AS ASSIGNMENT;

-- + joins strings; datetime + n adds days
CREATE FUNCTION dbo.ixl_strcat(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1 || $2';
CREATE OPERATOR dbo.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = dbo.ixl_strcat);
CREATE FUNCTION dbo.ixl_citcat(citext, citext) RETURNS citext LANGUAGE sql IMMUTABLE AS 'SELECT ($1::text || $2::text)::citext';
CREATE OPERATOR dbo.+ (LEFTARG = citext, RIGHTARG = citext, FUNCTION = dbo.ixl_citcat);
CREATE FUNCTION dbo.ixl_tsadd(timestamp, numeric) RETURNS timestamp LANGUAGE sql IMMUTABLE AS 'SELECT $1 + $2 * interval ''1 day''';
CREATE FUNCTION dbo.ixl_tssub(timestamp, numeric) RETURNS timestamp LANGUAGE sql IMMUTABLE AS 'SELECT $1 - $2 * interval ''1 day''';
CREATE OPERATOR dbo.+ (LEFTARG = timestamp, RIGHTARG = numeric, FUNCTION = dbo.ixl_tsadd);
CREATE OPERATOR dbo.- (LEFTARG = timestamp, RIGHTARG = numeric, FUNCTION = dbo.ixl_tssub);

-- isnull keeps coalesce's types, and lets bit meet 0/1
CREATE FUNCTION dbo.isnull(anycompatible, anycompatible) RETURNS anycompatible LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';
CREATE FUNCTION dbo.isnull(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2 <> 0)';
-- isnull(text, number) gives text, as SQL Server converts the replacement to the first argument's type;
-- the text pairs keep a quoted replacement ('---') text
CREATE FUNCTION dbo.isnull(citext, integer) RETURNS citext LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2::text::citext)';
CREATE FUNCTION dbo.isnull(text, integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2::text)';
CREATE FUNCTION dbo.isnull(citext, citext) RETURNS citext LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';
CREATE FUNCTION dbo.isnull(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';

-- dates
-- datetime keeps 1/300 seconds: getdate() stays on that grid, so what it stored compares equal when read back
CREATE FUNCTION dbo.ixl_datetime(t timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS
  $$SELECT (date_trunc('second', t) + round(extract(microseconds FROM t)::numeric % 1000000 * 3 / 10000) * interval '1 millisecond' / 0.3)::timestamp(3)$$;
CREATE FUNCTION dbo.getdate() RETURNS timestamp LANGUAGE sql VOLATILE AS 'SELECT dbo.ixl_datetime(clock_timestamp()::timestamp)';
CREATE FUNCTION dbo.getutcdate() RETURNS timestamp LANGUAGE sql VOLATILE AS 'SELECT dbo.ixl_datetime((clock_timestamp() AT TIME ZONE ''UTC'')::timestamp)';
CREATE FUNCTION dbo.sysdatetime() RETURNS timestamp LANGUAGE sql VOLATILE AS 'SELECT clock_timestamp()::timestamp';
CREATE FUNCTION dbo.ixl_part(p text) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE lower(p)
    WHEN 'yy' THEN 'year' WHEN 'yyyy' THEN 'year' WHEN 'qq' THEN 'quarter' WHEN 'q' THEN 'quarter'
    WHEN 'mm' THEN 'month' WHEN 'm' THEN 'month' WHEN 'dy' THEN 'dayofyear' WHEN 'y' THEN 'dayofyear'
    WHEN 'dd' THEN 'day' WHEN 'd' THEN 'day' WHEN 'wk' THEN 'week' WHEN 'ww' THEN 'week'
    WHEN 'dw' THEN 'weekday' WHEN 'w' THEN 'weekday' WHEN 'hh' THEN 'hour' WHEN 'mi' THEN 'minute'
    WHEN 'n' THEN 'minute' WHEN 'ss' THEN 'second' WHEN 's' THEN 'second' WHEN 'ms' THEN 'millisecond'
    ELSE lower(p) END $$;
CREATE FUNCTION dbo.dateadd(p text, n numeric, d timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE dbo.ixl_part(p)
    WHEN 'year' THEN d + trunc(n)::int * interval '1 year' WHEN 'quarter' THEN d + trunc(n)::int * interval '3 month'
    WHEN 'month' THEN d + trunc(n)::int * interval '1 month' WHEN 'week' THEN d + trunc(n)::int * interval '7 day'
    WHEN 'hour' THEN d + trunc(n)::int * interval '1 hour' WHEN 'minute' THEN d + trunc(n)::int * interval '1 minute'
    WHEN 'second' THEN d + trunc(n)::int * interval '1 second' WHEN 'millisecond' THEN d + trunc(n)::int * interval '1 millisecond'
    ELSE d + trunc(n)::int * interval '1 day' END $$;
-- Counts the boundaries crossed, as SQL Server does (weeks start on Sunday).
CREATE FUNCTION dbo.datediff(p text, a timestamp, b timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE dbo.ixl_part(p)
    WHEN 'year' THEN extract(year FROM b)::int - extract(year FROM a)::int
    WHEN 'quarter' THEN (extract(year FROM b)::int * 4 + extract(quarter FROM b)::int) - (extract(year FROM a)::int * 4 + extract(quarter FROM a)::int)
    WHEN 'month' THEN (extract(year FROM b)::int * 12 + extract(month FROM b)::int) - (extract(year FROM a)::int * 12 + extract(month FROM a)::int)
    WHEN 'week' THEN ((b::date - extract(dow FROM b)::int) - (a::date - extract(dow FROM a)::int)) / 7
    WHEN 'hour' THEN ((extract(epoch FROM date_trunc('hour', b)) - extract(epoch FROM date_trunc('hour', a))) / 3600)::int
    WHEN 'minute' THEN ((extract(epoch FROM date_trunc('minute', b)) - extract(epoch FROM date_trunc('minute', a))) / 60)::int
    WHEN 'second' THEN (extract(epoch FROM date_trunc('second', b)) - extract(epoch FROM date_trunc('second', a)))::int
    WHEN 'millisecond' THEN ((extract(epoch FROM b) - extract(epoch FROM a)) * 1000)::int
    ELSE b::date - a::date END $$;
-- Weekday and week number count from Monday (DATEFIRST 1, the Czech setting).
CREATE FUNCTION dbo.datepart(p text, d timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE dbo.ixl_part(p)
    WHEN 'year' THEN extract(year FROM d) WHEN 'quarter' THEN extract(quarter FROM d)
    WHEN 'month' THEN extract(month FROM d) WHEN 'dayofyear' THEN extract(doy FROM d)
    WHEN 'week' THEN (extract(doy FROM d)::int + extract(isodow FROM date_trunc('year', d))::int - 2) / 7 + 1
    WHEN 'weekday' THEN extract(isodow FROM d) WHEN 'hour' THEN extract(hour FROM d)
    WHEN 'minute' THEN extract(minute FROM d) WHEN 'second' THEN trunc(extract(second FROM d))
    WHEN 'millisecond' THEN trunc(extract(milliseconds FROM d))::int % 1000
    WHEN 'iso_week' THEN extract(week FROM d) WHEN 'isowk' THEN extract(week FROM d)
    ELSE extract(day FROM d) END::int $$;
CREATE FUNCTION dbo.datename(p text, d timestamp) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT dbo.datepart(p, d)::text';
CREATE FUNCTION dbo.year(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(year FROM $1)::int';
CREATE FUNCTION dbo.month(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(month FROM $1)::int';
CREATE FUNCTION dbo.day(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(day FROM $1)::int';
CREATE FUNCTION dbo.datefromparts(integer, integer, integer) RETURNS date LANGUAGE sql IMMUTABLE AS 'SELECT make_date($1, $2, $3)';
CREATE FUNCTION dbo.eomonth(timestamp) RETURNS date LANGUAGE sql IMMUTABLE AS 'SELECT (date_trunc(''month'', $1) + interval ''1 month'' - interval ''1 day'')::date';

-- convert(type, x, style): dates as text in the styles the code uses, and back
CREATE FUNCTION dbo.ixl_fmt(d timestamp, style integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT to_char(d, CASE style
    WHEN 1 THEN 'MM/DD/YY' WHEN 101 THEN 'MM/DD/YYYY' WHEN 2 THEN 'YY.MM.DD' WHEN 102 THEN 'YYYY.MM.DD'
    WHEN 3 THEN 'DD/MM/YY' WHEN 103 THEN 'DD/MM/YYYY' WHEN 4 THEN 'DD.MM.YY' WHEN 104 THEN 'DD.MM.YYYY'
    WHEN 5 THEN 'DD-MM-YY' WHEN 105 THEN 'DD-MM-YYYY' WHEN 8 THEN 'HH24:MI:SS' WHEN 108 THEN 'HH24:MI:SS'
    WHEN 10 THEN 'MM-DD-YY' WHEN 110 THEN 'MM-DD-YYYY' WHEN 11 THEN 'YY/MM/DD' WHEN 111 THEN 'YYYY/MM/DD'
    WHEN 12 THEN 'YYMMDD' WHEN 112 THEN 'YYYYMMDD' WHEN 114 THEN 'HH24:MI:SS:MS' WHEN 20 THEN 'YYYY-MM-DD HH24:MI:SS'
    WHEN 120 THEN 'YYYY-MM-DD HH24:MI:SS' WHEN 21 THEN 'YYYY-MM-DD HH24:MI:SS.MS' WHEN 121 THEN 'YYYY-MM-DD HH24:MI:SS.MS'
    WHEN 23 THEN 'YYYY-MM-DD' WHEN 126 THEN 'YYYY-MM-DD"T"HH24:MI:SS.MS' WHEN 127 THEN 'YYYY-MM-DD"T"HH24:MI:SS.MS'
    ELSE 'Mon DD YYYY HH12:MIAM' END) $$;
CREATE FUNCTION dbo.ixl_fmt(x numeric, style integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT x::text';
CREATE FUNCTION dbo.ixl_fmt(x text, style integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT x';
CREATE FUNCTION dbo.ixl_todate(x timestamp, style integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS 'SELECT x';
CREATE FUNCTION dbo.ixl_todate(x text, style integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE WHEN x IS NULL OR trim(x) = '' THEN NULL ELSE CASE style
    WHEN 101 THEN to_timestamp(x, 'MM/DD/YYYY') WHEN 103 THEN to_timestamp(x, 'DD/MM/YYYY')
    WHEN 104 THEN to_timestamp(x, 'DD.MM.YYYY HH24:MI:SS') WHEN 105 THEN to_timestamp(x, 'DD-MM-YYYY')
    WHEN 112 THEN to_timestamp(x, 'YYYYMMDD')
    ELSE x::timestamp END::timestamp END $$;

-- strings
CREATE FUNCTION dbo.len(text) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT length(rtrim($1))';
CREATE FUNCTION dbo.len(numeric) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT length($1::text)';
CREATE FUNCTION dbo.datalength(text) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT octet_length($1)';
CREATE FUNCTION dbo.datalength(bytea) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT octet_length($1)';
CREATE FUNCTION dbo.charindex(text, text) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT strpos($2, $1)';
CREATE FUNCTION dbo.charindex(text, text, integer) RETURNS integer LANGUAGE sql IMMUTABLE AS
  'SELECT CASE WHEN strpos(substr($2, greatest($3, 1)), $1) = 0 THEN 0 ELSE strpos(substr($2, greatest($3, 1)), $1) + greatest($3, 1) - 1 END';
CREATE FUNCTION dbo.replicate(text, integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT repeat($1, $2)';
CREATE FUNCTION dbo.space(integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT repeat('' '', $1)';
-- str(float [, length [, decimals]]): rounded, right-aligned in length, decimals cut to fit; ** when it cannot
CREATE FUNCTION dbo.str(double precision, integer DEFAULT 10, integer DEFAULT 0) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE WHEN length(round($1::numeric)::text) > $2 THEN repeat('*', $2)
    ELSE lpad(round($1::numeric, greatest(least($3, 16, $2 - length(round($1::numeric)::text) - 1), 0))::text, $2) END $$;
CREATE FUNCTION dbo.isnumeric(text) RETURNS integer LANGUAGE sql IMMUTABLE AS
  $$SELECT CASE WHEN $1 ~ '^\s*[-+]?([0-9]+[.,]?[0-9]*|[.,][0-9]+)([eE][-+]?[0-9]+)?\s*$' THEN 1 ELSE 0 END$$;
CREATE FUNCTION dbo.isnumeric(numeric) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT 1';
CREATE FUNCTION dbo.newid() RETURNS uuid LANGUAGE sql VOLATILE AS 'SELECT gen_random_uuid()';
CREATE FUNCTION dbo.square(float8) RETURNS float8 LANGUAGE sql IMMUTABLE AS 'SELECT $1 * $1';

-- identity and catalogue
CREATE FUNCTION dbo.scope_identity() RETURNS numeric LANGUAGE plpgsql VOLATILE AS $$
BEGIN RETURN lastval(); EXCEPTION WHEN others THEN RETURN NULL; END $$;
CREATE FUNCTION dbo.object_id(n text) RETURNS integer LANGUAGE sql STABLE AS $$
  SELECT CASE WHEN n LIKE 'tempdb..%' OR n LIKE 'tempdb.dbo.%' THEN to_regclass(quote_ident(lower(regexp_replace(n, '^tempdb\.[a-z]*\.', '', 'i'))))
    ELSE to_regclass(lower(regexp_replace(regexp_replace(n, '[\[\]]', '', 'g'), '^[^.]*\.\.', 'dbo.'))) END::oid::int $$;
CREATE FUNCTION dbo.object_id(n text, t text) RETURNS integer LANGUAGE sql STABLE AS 'SELECT dbo.object_id(n)';
CREATE FUNCTION dbo.columnproperty(id integer, col text, prop text) RETURNS integer LANGUAGE sql STABLE AS $$
  SELECT CASE WHEN lower(prop) = 'isidentity' THEN (SELECT CASE WHEN a.attidentity <> '' OR pg_get_serial_sequence(id::oid::regclass::text, a.attname) IS NOT NULL THEN 1 ELSE 0 END
    FROM pg_attribute a WHERE a.attrelid = id::oid AND a.attname = lower(col)) END $$;
-- Original spellings of the names that DDL through the stand-in created.
CREATE TABLE dbo.ixl_names (lname text PRIMARY KEY, name text NOT NULL);
CREATE TABLE dbo.ixl_loaded (file text PRIMARY KEY, loaded timestamp DEFAULT clock_timestamp());
CREATE VIEW dbo.ixl_columns AS
  SELECT c.table_catalog::citext AS table_catalog, 'dbo'::citext AS table_schema,
         coalesce(t.name, c.table_name)::citext AS table_name, coalesce(n.name, c.column_name)::citext AS column_name,
         c.ordinal_position::int AS ordinal_position, c.column_default::citext AS column_default,
         c.is_nullable::citext AS is_nullable, c.data_type::citext AS data_type,
         c.character_maximum_length::int AS character_maximum_length
  FROM information_schema.columns c LEFT JOIN dbo.ixl_names t ON t.lname = c.table_name
       LEFT JOIN dbo.ixl_names n ON n.lname = c.column_name
  WHERE c.table_schema = 'dbo' AND c.table_name NOT LIKE 'ixl\_%';
CREATE VIEW dbo.ixl_tables AS
  SELECT t.table_catalog::citext AS table_catalog, 'dbo'::citext AS table_schema,
         coalesce(n.name, t.table_name)::citext AS table_name,
         CASE t.table_type WHEN 'VIEW' THEN 'VIEW' ELSE 'BASE TABLE' END::citext AS table_type
  FROM information_schema.tables t LEFT JOIN dbo.ixl_names n ON n.lname = t.table_name
  WHERE t.table_schema = 'dbo' AND t.table_name NOT LIKE 'ixl\_%';
-- After rows were put in with their own IDs (SET IDENTITY_INSERT ... OFF, the seed) the identity counters go on from the highest.
CREATE FUNCTION dbo.ixl_sync_identities() RETURNS void LANGUAGE plpgsql AS $$
DECLARE r record;
BEGIN
  FOR r IN SELECT c.table_schema, c.table_name, c.column_name FROM information_schema.columns c
           WHERE c.is_identity = 'YES' AND c.table_schema = 'dbo' LOOP
    EXECUTE format('SELECT setval(pg_get_serial_sequence(%L, %L), coalesce((SELECT max(%I) FROM %I.%I), 0) + 1, false)',
                   quote_ident(r.table_schema) || '.' || quote_ident(r.table_name), r.column_name, r.column_name, r.table_schema, r.table_name);
  END LOOP;
END $$;
-- round(float, n) and round(x, n, 1) (cut instead of round)
CREATE FUNCTION dbo.round(double precision, integer) RETURNS double precision LANGUAGE sql IMMUTABLE AS 'SELECT round($1::numeric, $2)::double precision';
CREATE FUNCTION dbo.round(numeric, integer, integer) RETURNS numeric LANGUAGE sql IMMUTABLE AS 'SELECT CASE WHEN $3 = 0 THEN round($1, $2) ELSE trunc($1, $2) END';
CREATE FUNCTION dbo.round(double precision, integer, integer) RETURNS double precision LANGUAGE sql IMMUTABLE AS 'SELECT dbo.round($1::numeric, $2, $3)::double precision';
-- text meets numbers as SQL Server converts: '007' = 7, and LIKE on a number compares its text
CREATE FUNCTION dbo.ixl_txteqnum(citext, numeric) RETURNS boolean LANGUAGE sql IMMUTABLE AS
  $$SELECT CASE WHEN $1::text ~ '^\s*[-+]?[0-9]*\.?[0-9]+\s*$' THEN trim($1::text)::numeric = $2 ELSE false END$$;
CREATE FUNCTION dbo.ixl_numeqtxt(numeric, citext) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT dbo.ixl_txteqnum($2, $1)';
CREATE FUNCTION dbo.ixl_txtnenum(citext, numeric) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT NOT dbo.ixl_txteqnum($1, $2)';
CREATE FUNCTION dbo.ixl_numnetxt(numeric, citext) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT NOT dbo.ixl_txteqnum($2, $1)';
CREATE OPERATOR dbo.= (LEFTARG = citext, RIGHTARG = numeric, FUNCTION = dbo.ixl_txteqnum, COMMUTATOR = =);
CREATE OPERATOR dbo.= (LEFTARG = numeric, RIGHTARG = citext, FUNCTION = dbo.ixl_numeqtxt, COMMUTATOR = =);
CREATE OPERATOR dbo.<> (LEFTARG = citext, RIGHTARG = numeric, FUNCTION = dbo.ixl_txtnenum, COMMUTATOR = <>);
CREATE OPERATOR dbo.<> (LEFTARG = numeric, RIGHTARG = citext, FUNCTION = dbo.ixl_numnetxt, COMMUTATOR = <>);
CREATE FUNCTION dbo.ixl_numlike(numeric, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::text LIKE $2';
CREATE FUNCTION dbo.ixl_numnotlike(numeric, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::text NOT LIKE $2';
CREATE OPERATOR dbo.~~ (LEFTARG = numeric, RIGHTARG = text, FUNCTION = dbo.ixl_numlike);
CREATE OPERATOR dbo.!~~ (LEFTARG = numeric, RIGHTARG = text, FUNCTION = dbo.ixl_numnotlike);
-- isnull(x, '') gives what '' converts to in x's type (0, 1900-01-01 ...), as on SQL Server
CREATE FUNCTION dbo.ixl_isnull_empty(text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, '''')';
CREATE FUNCTION dbo.ixl_isnull_empty(citext) RETURNS citext LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, '''')';
CREATE FUNCTION dbo.ixl_isnull_empty(smallint) RETURNS smallint LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, 0::smallint)';
CREATE FUNCTION dbo.ixl_isnull_empty(integer) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, 0)';
CREATE FUNCTION dbo.ixl_isnull_empty(bigint) RETURNS bigint LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, 0)';
CREATE FUNCTION dbo.ixl_isnull_empty(numeric) RETURNS numeric LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, 0)';
CREATE FUNCTION dbo.ixl_isnull_empty(double precision) RETURNS double precision LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, 0)';
CREATE FUNCTION dbo.ixl_isnull_empty(boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, false)';
CREATE FUNCTION dbo.ixl_isnull_empty(timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, ''1900-01-01'')';
-- isnull(x, '') = '': x's value (or '' converted to x's type when null) equals '' converted to that type
CREATE FUNCTION dbo.ixl_isempty(anyelement) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT dbo.ixl_isnull_empty($1) IS NOT DISTINCT FROM dbo.ixl_isnull_empty(CASE WHEN false THEN $1 END)';
-- a CASE's text literal branch (ELSE '?'), converted to the type of the CASE's other branches (t) only when
-- reached, as on SQL Server; volatile, so that planning does not convert it
CREATE FUNCTION dbo.ixl_conv(v text, t anyelement) RETURNS anyelement LANGUAGE plpgsql VOLATILE AS $$
DECLARE r ALIAS FOR $0;
BEGIN r := v; RETURN r;
EXCEPTION WHEN invalid_text_representation THEN
  RAISE EXCEPTION 'Conversion failed when converting the varchar value ''%'' to data type %.', v, replace(pg_typeof(t)::text, 'integer', 'int') USING ERRCODE = '22018';
END $$;
