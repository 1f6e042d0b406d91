-- Stand-in for SQL Server's sysobjects and syscolumns catalogs, which PostgreSQL doesn't have:
-- views over this database's own catalog (its current schema) with the columns and codes DbTool's
-- compare window reads. sysobjects: name, id, and xtype = type: 'U' table, 'V' view,
-- 'P' procedure, 'FN' function, 'TR' trigger; a trigger's function counts with its trigger, not as
-- a function. syscolumns: id (its table's), name and length (a varchar's or char's declared
-- length, else the type's size in bytes, -1 for a variable one).
-- Load it into each database to compare:  psql -d DATABASE -f stubs/sysobjects.sql
CREATE OR REPLACE VIEW sysobjects AS
SELECT name, id, xtype, xtype AS type
FROM (
    SELECT c.relname::text AS name, c.oid::bigint AS id, CASE c.relkind WHEN 'r' THEN 'U' ELSE 'V' END AS xtype
    FROM pg_class c
    WHERE c.relkind IN ('r', 'v') AND c.relname NOT IN ('sysobjects', 'syscolumns')
      AND c.relnamespace = (SELECT oid FROM pg_namespace WHERE nspname = current_schema())
    UNION ALL
    SELECT p.proname::text, p.oid::bigint, CASE p.prokind WHEN 'p' THEN 'P' ELSE 'FN' END
    FROM pg_proc p
    WHERE (p.prokind = 'p' OR (p.prokind = 'f' AND p.prorettype <> 'trigger'::regtype))
      AND p.pronamespace = (SELECT oid FROM pg_namespace WHERE nspname = current_schema())
    UNION ALL
    SELECT t.tgname::text, t.oid::bigint, 'TR'
    FROM pg_trigger t JOIN pg_class c ON c.oid = t.tgrelid
    WHERE NOT t.tgisinternal
      AND c.relnamespace = (SELECT oid FROM pg_namespace WHERE nspname = current_schema())
) o
ORDER BY xtype, name;

CREATE OR REPLACE VIEW syscolumns AS
SELECT a.attrelid::bigint AS id, a.attname::text AS name,
       CASE WHEN a.atttypid IN ('varchar'::regtype, 'bpchar'::regtype) AND a.atttypmod > 4 THEN a.atttypmod - 4 ELSE a.attlen END AS length
FROM pg_attribute a JOIN pg_class c ON c.oid = a.attrelid
WHERE a.attnum > 0 AND NOT a.attisdropped AND c.relkind IN ('r', 'v')
  AND c.relnamespace = (SELECT oid FROM pg_namespace WHERE nspname = current_schema());
