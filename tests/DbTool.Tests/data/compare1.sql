-- Database 1 of the compare tests: each kind once in both, once only here; p_common is the same in both.
CREATE TABLE t_both (id int PRIMARY KEY, name varchar(20));
CREATE TABLE t_only1 (id serial PRIMARY KEY, note text NOT NULL DEFAULT 'x');
CREATE VIEW v_both AS SELECT id FROM t_both;
CREATE VIEW v_only1 AS SELECT id, note FROM t_only1;
CREATE PROCEDURE p_both() LANGUAGE sql AS $$ SELECT 1 $$;
CREATE PROCEDURE p_common() LANGUAGE sql AS $$ SELECT 0 $$;
CREATE PROCEDURE p_only1() LANGUAGE sql AS $$ SELECT 1 $$;
CREATE FUNCTION f_both() RETURNS int LANGUAGE sql AS $$ SELECT 1 $$;
CREATE FUNCTION f_only1() RETURNS int LANGUAGE sql AS $$ SELECT 1 $$;
CREATE FUNCTION trg_fn() RETURNS trigger LANGUAGE plpgsql AS $$ BEGIN RETURN NEW; END $$;
CREATE TRIGGER tr_both BEFORE INSERT ON t_both FOR EACH ROW EXECUTE FUNCTION trg_fn();
CREATE TRIGGER tr_only1 BEFORE UPDATE ON t_only1 FOR EACH ROW EXECUTE FUNCTION trg_fn();
