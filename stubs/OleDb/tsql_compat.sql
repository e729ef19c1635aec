-- Stand-in for SQL Server's built-in functions and operators that the code's T-SQL uses, defined in PostgreSQL
-- (part of the System.Data.OleDb stand-in in this folder, which hands the statements on to PostgreSQL through Npgsql).
-- What cannot be defined here is rewritten in the statement text by TSql.vb. Loaded by ELVIVEX/db/create_db.sh first.
CREATE EXTENSION IF NOT EXISTS citext;
CREATE SCHEMA IF NOT EXISTS dbo;

-- isnull(a, b): also for text with a number as the default (isnull(Vorname, 0))
CREATE FUNCTION isnull(anycompatible, anycompatible) RETURNS anycompatible LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';
CREATE FUNCTION isnull(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';
CREATE FUNCTION isnull(text, integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2::text)';
CREATE FUNCTION isnull(text, numeric) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2::text)';
-- a number with text as the default: '' counts as 0 (isnull(sum(qty), ''))
CREATE FUNCTION isnull(numeric, text) RETURNS numeric LANGUAGE sql IMMUTABLE AS $$SELECT coalesce($1, nullif($2, '')::numeric, 0)$$;

-- getdate(): the time of the statement, without time zone (datetime)
CREATE FUNCTION getdate() RETURNS timestamp LANGUAGE sql STABLE AS 'SELECT statement_timestamp()::timestamp(3)';

-- 'a' + 'b' joins text (NULL + 'b' is NULL, as with CONCAT_NULL_YIELDS_NULL)
CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat);

-- IDENT_CURRENT('T_X'): the last identity value given out for the table, in any session
CREATE FUNCTION ident_current(text) RETURNS bigint LANGUAGE sql STABLE AS
  'SELECT pg_sequence_last_value(pg_get_serial_sequence($1, ''id'')::regclass)';

-- @@IDENTITY (sent as tsql_identity('T_X') with the table of the last INSERT, see TSql.vb): the identity value this session
-- last gave out for it, NULL before any; the triggers that stand in for the database's jobs don't change it
CREATE FUNCTION tsql_identity(text) RETURNS bigint LANGUAGE plpgsql VOLATILE AS $$
BEGIN RETURN currval(pg_get_serial_sequence($1, 'id')); EXCEPTION WHEN others THEN RETURN NULL; END $$;

-- datepart/dateadd: TSql.vb quotes the unit (hour -> 'hour')
CREATE FUNCTION tsql_unit(text) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE lower($1) WHEN 'yy' THEN 'year' WHEN 'mm' THEN 'month' WHEN 'dd' THEN 'day' WHEN 'hh' THEN 'hour'
   WHEN 'mi' THEN 'minute' WHEN 'ss' THEN 'second' ELSE lower($1) END $$;
CREATE FUNCTION datepart(text, interval) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT date_part(tsql_unit($1), $2)::integer';
CREATE FUNCTION dateadd(text, numeric, timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS
  'SELECT $3 + ($2 || '' '' || tsql_unit($1))::interval';

-- cast(x as int) / convert(int, x): numbers are cut off, a time span (datetime - datetime) counts whole days
CREATE FUNCTION tsql_int(numeric) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT trunc($1)::integer';
CREATE FUNCTION tsql_int(text) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT $1::integer';
CREATE FUNCTION tsql_int(interval) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT round(extract(epoch FROM $1) / 86400)::integer';

-- LIKE (sent as ILIKE: SQL Server compares without case) on number columns compares their text
CREATE FUNCTION tsql_like(numeric, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::text ILIKE $2';
CREATE OPERATOR ~~* (LEFTARG = numeric, RIGHTARG = text, FUNCTION = tsql_like);
