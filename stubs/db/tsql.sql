-- Stand-in for the SQL Server built-ins that the plug-in's SQL (SQL Server dialect) uses, so that
-- PostgreSQL can run that SQL as written. Loaded into database garlaren before schema.sql.
-- Not a product file: part of the database replacement (see DESIGN.md, "The database replacement").

-- text + text: concatenation, NULL when either side is NULL (SQL Server's CONCAT_NULL_YIELDS_NULL).
-- textcat is strict. Only text/text is defined, so numeric + numeric and 'literal' + numeric
-- still resolve to the built-in arithmetic operators, and 'literal' + textcol / textcol + 'literal'
-- resolve to this one.
CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat);

-- GETDATE(): the current local date and time (timestamp without time zone).
CREATE FUNCTION getdate() RETURNS timestamp
    LANGUAGE sql STABLE
    AS $$ SELECT localtimestamp $$;

-- ISNULL(a, b): b when a is NULL. Polymorphic: text with '', timestamp with a literal, ...
CREATE FUNCTION isnull(anycompatible, anycompatible) RETURNS anycompatible
    LANGUAGE sql IMMUTABLE
    AS $$ SELECT coalesce($1, $2) $$;

-- CHARINDEX(needle, haystack): 1-based position of needle in haystack, 0 when absent.
CREATE FUNCTION charindex(text, text) RETURNS integer
    LANGUAGE sql IMMUTABLE STRICT
    AS $$ SELECT strpos($2, $1) $$;

-- ISNUMERIC(x): 1 when x is a number, else 0 (NULL gives 0).
CREATE FUNCTION isnumeric(numeric) RETURNS integer
    LANGUAGE sql IMMUTABLE
    AS $$ SELECT CASE WHEN $1 IS NULL THEN 0 ELSE 1 END $$;

CREATE FUNCTION isnumeric(text) RETURNS integer
    LANGUAGE sql IMMUTABLE
    AS $$ SELECT CASE WHEN $1 ~ '^\s*[-+]?([0-9]+(\.[0-9]*)?|\.[0-9]+)([eE][-+]?[0-9]+)?\s*$' THEN 1 ELSE 0 END $$;

-- LEN(text): the length without trailing blanks.
CREATE FUNCTION len(text) RETURNS integer
    LANGUAGE sql IMMUTABLE STRICT
    AS $$ SELECT length(rtrim($1, ' ')) $$;

-- The host's own helpers in schema dbo: 14-digit text dates 'yyyyMMddHHmmss'.
CREATE SCHEMA dbo;

CREATE FUNCTION dbo.ToX14Date(timestamp) RETURNS text
    LANGUAGE sql IMMUTABLE STRICT
    AS $$ SELECT to_char($1, 'YYYYMMDDHH24MISS') $$;

CREATE FUNCTION dbo.FromX14Date(text) RETURNS timestamp
    LANGUAGE sql STABLE STRICT
    AS $$ SELECT to_timestamp($1, 'YYYYMMDDHH24MISS')::timestamp $$;
