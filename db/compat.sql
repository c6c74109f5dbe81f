-- Part of the stand-in for Oracle (with stubs/OracleClient): what Oracle does quietly and PostgreSQL does not,
-- so that the program's Oracle SQL runs unchanged. Loaded before schema.sql.
-- Objects live in schema compat; sessions search public, compat, then pg_catalog, so compat's SUBSTR hides
-- the built-in one of the same arguments.

CREATE SCHEMA IF NOT EXISTS compat;
DO $$ BEGIN
  EXECUTE format('ALTER DATABASE %I SET search_path = public, compat, pg_catalog', current_database());
END $$;
SET search_path = public, compat, pg_catalog;

-- TO_NUMBER(text) with no format; Oracle takes '' for NULL.
CREATE FUNCTION compat.to_number(text) RETURNS numeric
  LANGUAGE sql IMMUTABLE AS $$ SELECT CAST(NULLIF(pg_catalog.btrim($1), '') AS numeric) $$;

-- SUBSTR as Oracle's: a start of 0 counts as 1 (SUBSTR(FAC_NUMERO,0,3)), and an empty result is NULL.
CREATE FUNCTION compat.substr(text, integer, integer) RETURNS text
  LANGUAGE sql IMMUTABLE AS $$ SELECT NULLIF(pg_catalog.substr($1, CASE WHEN $2 = 0 THEN 1 ELSE $2 END, $3), '') $$;
CREATE FUNCTION compat.substr(text, integer) RETURNS text
  LANGUAGE sql IMMUTABLE AS $$ SELECT NULLIF(pg_catalog.substr($1, CASE WHEN $2 = 0 THEN 1 ELSE $2 END), '') $$;

-- Oracle turns text into a number where it meets one: MAX(BOD_BODEGA)+1, SUBSTR(FAC_NUMERO,4,7)+1 and
-- comparisons such as ENT_NUMERO=1 on a varchar column. Text op number and number op text, for + and the
-- comparisons, work on TO_NUMBER of the text.
DO $do$
DECLARE r record;
BEGIN
  FOR r IN SELECT * FROM (VALUES ('+', 'mas', 'numeric'), ('=', 'igual', 'boolean'), ('<>', 'distinto', 'boolean'),
      ('<', 'menor', 'boolean'), ('>', 'mayor', 'boolean'), ('<=', 'menorigual', 'boolean'), ('>=', 'mayorigual', 'boolean')) v(op, nombre, tipo)
  LOOP
    EXECUTE format('CREATE FUNCTION compat.texto_%s_numero(text, numeric) RETURNS %s LANGUAGE sql IMMUTABLE AS %L',
                   r.nombre, r.tipo, format('SELECT compat.to_number($1) %s $2', r.op));
    EXECUTE format('CREATE OPERATOR compat.%s (LEFTARG = text, RIGHTARG = numeric, FUNCTION = compat.texto_%s_numero)', r.op, r.nombre);
    EXECUTE format('CREATE FUNCTION compat.numero_%s_texto(numeric, text) RETURNS %s LANGUAGE sql IMMUTABLE AS %L',
                   r.nombre, r.tipo, format('SELECT $1 %s compat.to_number($2)', r.op));
    EXECUTE format('CREATE OPERATOR compat.%s (LEFTARG = numeric, RIGHTARG = text, FUNCTION = compat.numero_%s_texto)', r.op, r.nombre);
  END LOOP;
END $do$;
