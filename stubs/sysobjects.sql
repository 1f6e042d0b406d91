-- Stand-in for SQL Server's sysobjects catalog, which PostgreSQL doesn't have: a view over this
-- database's own catalog (its current schema) with the columns and codes DbTool's compare window
-- reads: name, id, and xtype = type: 'U' table, 'V' view, 'P' procedure, 'FN' function,
-- 'TR' trigger. A trigger's function counts with its trigger, not as a function.
-- Load it into each database to compare:  psql -d DATABASE -f stubs/sysobjects.sql
CREATE OR REPLACE VIEW sysobjects AS
SELECT name, id, xtype, xtype AS type
FROM (
    SELECT c.relname::text AS name, c.oid::bigint AS id, CASE c.relkind WHEN 'r' THEN 'U' ELSE 'V' END AS xtype
    FROM pg_class c
    WHERE c.relkind IN ('r', 'v') AND c.relname <> 'sysobjects'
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
