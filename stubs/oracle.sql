-- Stand-in for two Oracle built-ins that PostgreSQL lacks, which the report's filter calls
-- (PostgreSQL stands in for the hospital's Oracle database here).
CREATE OR REPLACE FUNCTION trunc(timestamp) RETURNS date AS 'SELECT $1::date' LANGUAGE sql IMMUTABLE;
CREATE OR REPLACE FUNCTION nvl(anyelement, anyelement) RETURNS anyelement AS 'SELECT coalesce($1, $2)' LANGUAGE sql IMMUTABLE;
