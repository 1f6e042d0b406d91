-- Database 2 of the compare tests: the shared objects differ from database 1's.
CREATE TABLE t_both (id int PRIMARY KEY, name varchar(40), extra int);
CREATE TABLE t_only2 (id int);
CREATE VIEW v_both AS SELECT id, name FROM t_both;
CREATE VIEW v_only2 AS SELECT 2 AS two;
CREATE PROCEDURE p_both() LANGUAGE sql AS $$ SELECT 2 $$;
CREATE PROCEDURE p_common() LANGUAGE sql AS $$ SELECT 0 $$;
CREATE PROCEDURE p_only2() LANGUAGE sql AS $$ SELECT 2 $$;
CREATE FUNCTION f_both() RETURNS int LANGUAGE sql AS $$ SELECT 2 $$;
CREATE FUNCTION f_only2() RETURNS int LANGUAGE sql AS $$ SELECT 2 $$;
CREATE FUNCTION trg_fn() RETURNS trigger LANGUAGE plpgsql AS $$ BEGIN RETURN NEW; END $$;
CREATE TRIGGER tr_both AFTER INSERT ON t_both FOR EACH ROW EXECUTE FUNCTION trg_fn();
CREATE TRIGGER tr_only2 AFTER DELETE ON t_only2 FOR EACH ROW EXECUTE FUNCTION trg_fn();
