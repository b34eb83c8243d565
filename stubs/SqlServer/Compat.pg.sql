-- Stand-in for Microsoft SQL Server (see README, "Stand-ins"), PostgreSQL side: what a database needs
-- so that T-SQL runs on it. Schema dbo holds the user objects; schema sys holds SQL Server's data types
-- (bit, tinyint, money), its functions (GETDATE, ISNULL, YEAR, CONVERT styles, OBJECT_ID...), + on strings, and
-- its system views (sysobjects, sys.tables, sys.columns...) computed from the PostgreSQL catalog.
-- Runs at every start of the stand-in in template1 and in each database; it is idempotent.
CREATE SCHEMA IF NOT EXISTS dbo;
CREATE SCHEMA IF NOT EXISTS sys;
GRANT USAGE, CREATE ON SCHEMA dbo TO PUBLIC;
GRANT USAGE ON SCHEMA sys TO PUBLIC;
ALTER DEFAULT PRIVILEGES IN SCHEMA dbo GRANT ALL ON TABLES TO PUBLIC;
ALTER DEFAULT PRIVILEGES IN SCHEMA dbo GRANT ALL ON SEQUENCES TO PUBLIC;

-- Text columns compare without regard to case (SQL Server's usual collation); LIKE becomes ILIKE.
DO $$ BEGIN CREATE COLLATION sys.tsql_ci (provider = icu, locale = 'und-u-ks-level2', deterministic = false); EXCEPTION WHEN duplicate_object THEN NULL; END $$;
DO $$ BEGIN CREATE DOMAIN sys.bit AS smallint; EXCEPTION WHEN duplicate_object THEN NULL; END $$;
DO $$ BEGIN CREATE DOMAIN sys.tinyint AS smallint CHECK (VALUE BETWEEN 0 AND 255); EXCEPTION WHEN duplicate_object THEN NULL; END $$;
DO $$ BEGIN CREATE DOMAIN sys.money AS numeric(19,4); EXCEPTION WHEN duplicate_object THEN NULL; END $$;
DO $$ BEGIN CREATE DOMAIN sys.smallmoney AS numeric(10,4); EXCEPTION WHEN duplicate_object THEN NULL; END $$;

-- datetime keeps 1/300 s: the current time is rounded to it, then to the millisecond the column keeps.
CREATE OR REPLACE FUNCTION sys.tsql_datetime(t timestamp) RETURNS timestamp(3) LANGUAGE sql IMMUTABLE AS $$
  SELECT (date_trunc('second', t) + round((extract(microseconds FROM t)::numeric % 1000000) * 0.0003) * interval '1 second' / 300)::timestamp(3) $$;
CREATE OR REPLACE FUNCTION sys.getdate() RETURNS timestamp(3) LANGUAGE sql STABLE AS $$ SELECT sys.tsql_datetime(statement_timestamp()::timestamp) $$;

CREATE OR REPLACE FUNCTION sys.isnull(a anycompatible, b anycompatible) RETURNS anycompatible LANGUAGE sql IMMUTABLE AS $$ SELECT COALESCE(a, b) $$;
CREATE OR REPLACE FUNCTION sys.year(d timestamp) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT extract(year FROM d)::int $$;
CREATE OR REPLACE FUNCTION sys.month(d timestamp) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT extract(month FROM d)::int $$;
CREATE OR REPLACE FUNCTION sys.day(d timestamp) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT extract(day FROM d)::int $$;
CREATE OR REPLACE FUNCTION sys.len(s text) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT length(rtrim(s)) $$;
CREATE OR REPLACE FUNCTION sys.charindex(f text, s text, start int) RETURNS int LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE WHEN strpos(substr(s, greatest(start, 1)), f) = 0 THEN 0 ELSE strpos(substr(s, greatest(start, 1)), f) + greatest(start, 1) - 1 END $$;
CREATE OR REPLACE FUNCTION sys.db_name() RETURNS varchar(128) LANGUAGE sql STABLE AS $$ SELECT current_database()::varchar(128) $$;
CREATE OR REPLACE FUNCTION sys.suser_sname() RETURNS varchar(128) LANGUAGE sql STABLE AS $$ SELECT session_user::varchar(128) $$;
CREATE OR REPLACE FUNCTION sys.newid() RETURNS uuid LANGUAGE sql VOLATILE AS $$ SELECT gen_random_uuid() $$;




-- CONVERT(type, value, style): dates to text and text to dates in SQL Server's numbered styles.
CREATE OR REPLACE FUNCTION sys.tsql_style_format(style int) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE style % 100
    WHEN 1 THEN 'MM/DD/YYYY' WHEN 2 THEN 'YYYY.MM.DD' WHEN 3 THEN 'DD/MM/YYYY' WHEN 4 THEN 'DD.MM.YYYY' WHEN 5 THEN 'DD-MM-YYYY'
    WHEN 8 THEN 'HH24:MI:SS' WHEN 11 THEN 'YYYY/MM/DD' WHEN 12 THEN 'YYYYMMDD' WHEN 20 THEN 'YYYY-MM-DD HH24:MI:SS'
    WHEN 21 THEN 'YYYY-MM-DD HH24:MI:SS.MS' WHEN 23 THEN 'YYYY-MM-DD' WHEN 26 THEN 'YYYY-MM-DD"T"HH24:MI:SS.MS'
    ELSE 'Mon DD YYYY HH12:MIAM' END $$;
CREATE OR REPLACE FUNCTION sys.tsql_style(v timestamp, style int) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE WHEN style < 100 AND style % 100 IN (1, 2, 3, 4, 5, 11, 12)
    THEN to_char(v, replace(sys.tsql_style_format(style), 'YYYY', 'YY')) ELSE to_char(v, sys.tsql_style_format(style)) END $$;
CREATE OR REPLACE FUNCTION sys.tsql_style(v text, style int) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE WHEN style IN (120, 121, 126, 20, 21, 23, 0, 100) THEN v
    ELSE to_char(to_timestamp(v, sys.tsql_style_format(style)), 'YYYY-MM-DD HH24:MI:SS.MS') END $$;
CREATE OR REPLACE FUNCTION sys.tsql_style(v numeric, style int) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT v::text $$;

-- + joins strings.
DO $$ BEGIN CREATE OPERATOR sys.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat); EXCEPTION WHEN duplicate_function THEN NULL; END $$;

-- Logins are PostgreSQL roles; the password is given as a parameter and quoted here.
CREATE OR REPLACE FUNCTION sys.create_login(name text, password text) RETURNS void LANGUAGE plpgsql AS $$
  BEGIN EXECUTE format('CREATE ROLE %I LOGIN PASSWORD %L', name, password); END $$;
CREATE OR REPLACE FUNCTION sys.alter_login_password(name text, password text) RETURNS void LANGUAGE plpgsql AS $$
  BEGIN EXECUTE format('ALTER ROLE %I PASSWORD %L', name, password); END $$;
CREATE OR REPLACE FUNCTION sys.drop_login(name text) RETURNS void LANGUAGE plpgsql AS $$
  BEGIN EXECUTE format('DROP ROLE %I', name); END $$;

-- ALTER TABLE t [NO]CHECK CONSTRAINT ALL | fk: the foreign keys' check triggers on the table.
CREATE OR REPLACE FUNCTION sys.check_constraints(tab text, con text, enable boolean) RETURNS void LANGUAGE plpgsql AS $$
DECLARE r record;
BEGIN
  FOR r IN SELECT t.tgname, c.oid AS rel FROM pg_trigger t JOIN pg_constraint k ON k.oid = t.tgconstraint
           JOIN pg_class c ON c.oid = t.tgrelid JOIN pg_namespace n ON n.oid = c.relnamespace
           WHERE n.nspname = 'dbo' AND lower(c.relname) = lower(tab) AND k.contype = 'f' AND k.conrelid = c.oid
             AND (con IS NULL OR lower(k.conname) = lower(con))
  LOOP
    EXECUTE format('ALTER TABLE %s %s TRIGGER %I', r.rel::regclass, CASE WHEN enable THEN 'ENABLE' ELSE 'DISABLE' END, r.tgname);
  END LOOP;
END $$;

-- The T-SQL text of views and stored procedures (sys.sql_modules); procedures run in the stand-in.
CREATE SEQUENCE IF NOT EXISTS sys.tsql_module_ids START 1000000000;
CREATE TABLE IF NOT EXISTS sys.tsql_modules (
  object_id int PRIMARY KEY DEFAULT nextval('sys.tsql_module_ids'),
  name varchar(128) NOT NULL, type char(2) NOT NULL, definition text NOT NULL);
GRANT ALL ON sys.tsql_modules TO PUBLIC;
GRANT ALL ON SEQUENCE sys.tsql_module_ids TO PUBLIC;
CREATE OR REPLACE FUNCTION sys.save_module(p_name text, p_type text, p_definition text, p_alter boolean) RETURNS void LANGUAGE plpgsql AS $$
BEGIN
  UPDATE sys.tsql_modules SET definition = p_definition WHERE lower(name) = lower(p_name) AND type = p_type;
  IF FOUND AND p_type = 'P' AND NOT p_alter THEN
    RAISE EXCEPTION USING ERRCODE = '42P07', MESSAGE = format('procedure "%s" already exists', p_name);
  END IF;
  IF NOT FOUND THEN
    IF p_alter AND p_type = 'P' THEN
      RAISE EXCEPTION USING ERRCODE = '42P01', MESSAGE = format('procedure "%s" does not exist', p_name);
    END IF;
    INSERT INTO sys.tsql_modules (name, type, definition) VALUES (p_name, p_type, p_definition);
  END IF;
END $$;
CREATE OR REPLACE FUNCTION sys.drop_module(p_name text, p_type text) RETURNS void LANGUAGE plpgsql AS $$
BEGIN
  DELETE FROM sys.tsql_modules WHERE lower(name) = lower(p_name) AND type = p_type;
  IF NOT FOUND AND p_type = 'P' THEN
    RAISE EXCEPTION USING ERRCODE = '42P01', MESSAGE = format('procedure "%s" does not exist', p_name);
  END IF;
END $$;
CREATE OR REPLACE FUNCTION sys.module_definition(p_name text, p_type text) RETURNS text LANGUAGE sql STABLE AS $$
  SELECT definition FROM sys.tsql_modules WHERE lower(name) = lower(p_name) AND type = p_type $$;
-- sp_rename of a constraint or index
CREATE OR REPLACE FUNCTION sys.rename_constraint(p_old text, p_new text) RETURNS void LANGUAGE plpgsql AS $$
DECLARE r record;
BEGIN
  SELECT k.conname, k.conrelid INTO r FROM pg_constraint k JOIN pg_namespace n ON n.oid = k.connamespace
  WHERE n.nspname = 'dbo' AND lower(k.conname) = lower(p_old);
  IF FOUND THEN
    EXECUTE format('ALTER TABLE %s RENAME CONSTRAINT %I TO %I', r.conrelid::regclass, r.conname, p_new);
  ELSE
    SELECT c.relname INTO r FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace
    WHERE n.nspname = 'dbo' AND c.relkind = 'i' AND lower(c.relname) = lower(p_old);
    IF NOT FOUND THEN
      RAISE EXCEPTION USING ERRCODE = '42P01', MESSAGE = format('object "%s" does not exist', p_old);
    END IF;
    EXECUTE format('ALTER INDEX dbo.%I RENAME TO %I', r.relname, p_new);
  END IF;
END $$;

-- Names of default constraints as the T-SQL gave them (PostgreSQL's defaults have none).
CREATE TABLE IF NOT EXISTS sys.tsql_default_names (relid oid NOT NULL, attnum int NOT NULL, name varchar(128) NOT NULL, PRIMARY KEY (relid, attnum));
GRANT ALL ON sys.tsql_default_names TO PUBLIC;
CREATE OR REPLACE FUNCTION sys.save_default_name(p_table text, p_column text, p_name text) RETURNS void LANGUAGE plpgsql AS $$
DECLARE r record;
BEGIN
  SELECT a.attrelid, a.attnum INTO r FROM pg_attribute a JOIN pg_class c ON c.oid = a.attrelid JOIN pg_namespace n ON n.oid = c.relnamespace
  WHERE n.nspname = 'dbo' AND lower(c.relname) = lower(p_table) AND lower(a.attname) = lower(p_column) AND a.attnum > 0;
  IF FOUND THEN
    INSERT INTO sys.tsql_default_names VALUES (r.attrelid, r.attnum, p_name) ON CONFLICT (relid, attnum) DO UPDATE SET name = EXCLUDED.name;
  END IF;
END $$;

-- The types table columns were declared with, where PostgreSQL keeps one type for several (varchar and nvarchar,
-- char and nchar, text, ntext and image and the (max) types, numeric and decimal), and ROWGUIDCOL.
CREATE TABLE IF NOT EXISTS sys.tsql_column_types (relid oid NOT NULL, attnum int NOT NULL, name varchar(128) NOT NULL,
  is_rowguidcol boolean NOT NULL, PRIMARY KEY (relid, attnum));
GRANT ALL ON sys.tsql_column_types TO PUBLIC;
CREATE OR REPLACE FUNCTION sys.save_column_types(p_table text, p_columns text[], p_types text[], p_rowguidcol boolean[]) RETURNS void LANGUAGE sql AS $$
  INSERT INTO sys.tsql_column_types
  SELECT a.attrelid, a.attnum, u.type, u.rowguidcol FROM unnest(p_columns, p_types, p_rowguidcol) AS u(col, type, rowguidcol)
  JOIN pg_attribute a ON lower(a.attname) = lower(u.col) AND a.attnum > 0 AND NOT a.attisdropped
  JOIN pg_class c ON c.oid = a.attrelid JOIN pg_namespace n ON n.oid = c.relnamespace
  WHERE n.nspname = 'dbo' AND c.relkind IN ('r', 'p') AND lower(c.relname) = lower(p_table)
  ON CONFLICT (relid, attnum) DO UPDATE SET name = EXCLUDED.name, is_rowguidcol = EXCLUDED.is_rowguidcol $$;

-- The T-SQL type of a PostgreSQL column type (the domains sys.bit, sys.tinyint, sys.money stand for SQL Server's).
CREATE OR REPLACE FUNCTION sys.tsql_type_name(t oid, typmod int) RETURNS varchar(128) LANGUAGE sql STABLE AS $$
  SELECT (CASE
    WHEN t = 'sys.bit'::regtype THEN 'bit' WHEN t = 'sys.tinyint'::regtype THEN 'tinyint'
    WHEN t = 'sys.money'::regtype THEN 'money' WHEN t = 'sys.smallmoney'::regtype THEN 'smallmoney'
    WHEN t = 21 THEN 'smallint' WHEN t = 23 THEN 'int' WHEN t = 20 THEN 'bigint' WHEN t = 1700 THEN 'decimal'
    WHEN t = 701 THEN 'float' WHEN t = 700 THEN 'real' WHEN t = 16 THEN 'bit'
    WHEN t = 1114 THEN (CASE typmod WHEN 3 THEN 'datetime' WHEN 0 THEN 'smalldatetime' ELSE 'datetime2' END)
    WHEN t = 1082 THEN 'date' WHEN t = 1083 THEN 'time' WHEN t = 1184 THEN 'datetimeoffset'
    WHEN t IN (1043, 25) THEN 'nvarchar' WHEN t = 1042 THEN 'nchar'
    WHEN t = 2950 THEN 'uniqueidentifier' WHEN t = 17 THEN 'varbinary' WHEN t = 142 THEN 'xml'
    ELSE 'sql_variant' END)::varchar(128) $$;

DROP VIEW IF EXISTS sys.sql_modules, sys.sysobjects, sys.tables, sys.views, sys.procedures, sys.triggers, sys.foreign_keys,
  sys.foreign_key_columns, sys.key_constraints, sys.check_constraints, sys.default_constraints, sys.identity_columns,
  sys.computed_columns, sys.sql_expression_dependencies, sys.index_columns, sys.indexes, sys.columns, sys.types,
  sys.databases, sys.database_files, sys.sysprocesses, sys.schemas, sys.objects, sys.syscolumns, sys.systypes, sys.sysindexes,
  sys.sysindexkeys CASCADE;

CREATE VIEW sys.default_constraints AS
  SELECT COALESCE(dn.name, 'DF_' || c.relname || '_' || a.attname)::varchar(128) AS name, d.oid::int AS object_id,
         d.adrelid::int AS parent_object_id, d.adnum::int AS parent_column_id, 'D'::char(2) AS type,
         ('(' || pg_get_expr(d.adbin, d.adrelid) || ')')::text AS definition, (dn.name IS NULL)::int::sys.bit AS is_system_named
  FROM pg_attrdef d JOIN pg_attribute a ON a.attrelid = d.adrelid AND a.attnum = d.adnum AND a.attgenerated = ''
  JOIN pg_class c ON c.oid = d.adrelid JOIN pg_namespace n ON n.oid = c.relnamespace
  LEFT JOIN sys.tsql_default_names dn ON dn.relid = d.adrelid AND dn.attnum = d.adnum
  WHERE n.nspname = 'dbo';

CREATE VIEW sys.objects AS
  SELECT c.relname::varchar(128) AS name, c.oid::int AS object_id, 1 AS schema_id, 0 AS parent_object_id,
         (CASE c.relkind WHEN 'v' THEN 'V' ELSE 'U' END)::char(2) AS type,
         (CASE c.relkind WHEN 'v' THEN 'VIEW' ELSE 'USER_TABLE' END)::varchar(60) AS type_desc,
         0::sys.bit AS is_ms_shipped
  FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace WHERE n.nspname = 'dbo' AND c.relkind IN ('r', 'p', 'v')
  UNION ALL
  SELECT k.conname::varchar(128), k.oid::int, 1, k.conrelid::int,
         (CASE k.contype WHEN 'p' THEN 'PK' WHEN 'f' THEN 'F' WHEN 'u' THEN 'UQ' ELSE 'C' END)::char(2),
         (CASE k.contype WHEN 'p' THEN 'PRIMARY_KEY_CONSTRAINT' WHEN 'f' THEN 'FOREIGN_KEY_CONSTRAINT' WHEN 'u' THEN 'UNIQUE_CONSTRAINT' ELSE 'CHECK_CONSTRAINT' END)::varchar(60),
         0::sys.bit
  FROM pg_constraint k JOIN pg_namespace n ON n.oid = k.connamespace WHERE n.nspname = 'dbo' AND k.contype IN ('p', 'f', 'u', 'c')
  UNION ALL
  SELECT name, object_id, 1, parent_object_id, type, 'DEFAULT_CONSTRAINT'::varchar(60), 0::sys.bit FROM sys.default_constraints
  UNION ALL
  SELECT t.tgname::varchar(128), t.oid::int, 1, t.tgrelid::int, 'TR'::char(2), 'SQL_TRIGGER'::varchar(60), 0::sys.bit
  FROM pg_trigger t JOIN pg_class c ON c.oid = t.tgrelid JOIN pg_namespace n ON n.oid = c.relnamespace WHERE n.nspname = 'dbo' AND NOT t.tgisinternal
  UNION ALL
  SELECT m.name, m.object_id, 1, 0, 'P'::char(2), 'SQL_STORED_PROCEDURE'::varchar(60), 0::sys.bit
  FROM sys.tsql_modules m WHERE m.type = 'P';

CREATE VIEW sys.sql_modules AS
  SELECT COALESCE(v.oid::int, m.object_id) AS object_id, m.definition
  FROM sys.tsql_modules m
  LEFT JOIN (SELECT c.oid, c.relname FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace
             WHERE n.nspname = 'dbo' AND c.relkind = 'v') v ON m.type = 'V' AND lower(v.relname) = lower(m.name);

CREATE VIEW sys.sysobjects AS
  SELECT name, object_id AS id, type AS xtype, type, parent_object_id AS parent_obj, 1 AS uid, 0 AS category FROM sys.objects;
CREATE VIEW sys.tables AS SELECT name, object_id, schema_id, type, type_desc, is_ms_shipped FROM sys.objects WHERE type = 'U';
CREATE VIEW sys.views AS SELECT name, object_id, schema_id, type, type_desc, is_ms_shipped FROM sys.objects WHERE type = 'V';
CREATE VIEW sys.procedures AS SELECT name, object_id, schema_id, type, type_desc, is_ms_shipped FROM sys.objects WHERE type = 'P';
CREATE VIEW sys.triggers AS
  SELECT t.tgname::varchar(128) AS name, t.oid::int AS object_id, 1 AS parent_class, t.tgrelid::int AS parent_id,
         'TR'::char(2) AS type, 0::sys.bit AS is_ms_shipped, (t.tgenabled = 'D')::int::sys.bit AS is_disabled,
         0::sys.bit AS is_not_for_replication, ((t.tgtype & 64) <> 0)::int::sys.bit AS is_instead_of_trigger
  FROM pg_trigger t JOIN pg_class c ON c.oid = t.tgrelid JOIN pg_namespace n ON n.oid = c.relnamespace WHERE n.nspname = 'dbo' AND NOT t.tgisinternal;

CREATE VIEW sys.types AS
  SELECT t.name::varchar(128) AS name, t.system_type_id::sys.tinyint AS system_type_id, t.user_type_id, 4 AS schema_id,
         t.max_length::smallint AS max_length, t.precision::sys.tinyint AS precision, t.scale::sys.tinyint AS scale,
         (CASE WHEN t.name IN ('char', 'varchar', 'text', 'nchar', 'nvarchar', 'ntext', 'sysname') THEN 'SQL_Latin1_General_CP1_CI_AS' END)::varchar(128) AS collation_name,
         1::sys.bit AS is_nullable, 0::sys.bit AS is_user_defined, 0::sys.bit AS is_assembly_type
  FROM (VALUES ('bit', 104, 104, 1, 1, 0), ('tinyint', 48, 48, 1, 3, 0), ('smallint', 52, 52, 2, 5, 0), ('int', 56, 56, 4, 10, 0),
               ('bigint', 127, 127, 8, 19, 0), ('decimal', 106, 106, 17, 38, 38), ('numeric', 108, 108, 17, 38, 38),
               ('money', 60, 60, 8, 19, 4), ('smallmoney', 122, 122, 4, 10, 4), ('float', 62, 62, 8, 53, 0), ('real', 59, 59, 4, 24, 0),
               ('datetime', 61, 61, 8, 23, 3), ('smalldatetime', 58, 58, 4, 16, 0), ('datetime2', 42, 42, 8, 27, 7),
               ('date', 40, 40, 3, 10, 0), ('time', 41, 41, 5, 16, 7), ('datetimeoffset', 43, 43, 10, 34, 7),
               ('char', 175, 175, 8000, 0, 0), ('varchar', 167, 167, 8000, 0, 0), ('text', 35, 35, 16, 0, 0),
               ('nchar', 239, 239, 8000, 0, 0), ('nvarchar', 231, 231, 8000, 0, 0), ('ntext', 99, 99, 16, 0, 0),
               ('binary', 173, 173, 8000, 0, 0), ('varbinary', 165, 165, 8000, 0, 0), ('image', 34, 34, 16, 0, 0),
               ('uniqueidentifier', 36, 36, 16, 0, 0), ('xml', 241, 241, -1, 0, 0), ('sql_variant', 98, 98, 8016, 0, 0),
               ('timestamp', 189, 189, 8, 0, 0), ('sysname', 231, 256, 256, 0, 0))
       AS t(name, system_type_id, user_type_id, max_length, precision, scale);

CREATE VIEW sys.columns AS
  SELECT a.attrelid::int AS object_id, a.attname::varchar(128) AS name, a.attnum::int AS column_id,
         ty.system_type_id, ty.user_type_id,
         (CASE WHEN ty.name IN ('nvarchar', 'nchar') THEN (CASE WHEN a.atttypmod > 4 THEN (a.atttypmod - 4) * 2 ELSE -1 END)
               WHEN ty.name IN ('varchar', 'char') THEN (CASE WHEN a.atttypmod > 4 THEN a.atttypmod - 4 ELSE -1 END)
               WHEN ty.name = 'varbinary' THEN -1
               WHEN ty.name IN ('decimal', 'numeric') THEN (CASE WHEN a.atttypmod < 4 THEN 17 WHEN ((a.atttypmod - 4) >> 16) <= 9 THEN 5
                                                   WHEN ((a.atttypmod - 4) >> 16) <= 19 THEN 9 WHEN ((a.atttypmod - 4) >> 16) <= 28 THEN 13 ELSE 17 END)
               ELSE ty.max_length END)::smallint AS max_length,
         (CASE WHEN ty.name IN ('decimal', 'numeric') THEN (CASE WHEN a.atttypmod < 4 THEN 38 ELSE ((a.atttypmod - 4) >> 16) & 65535 END)
               ELSE ty.precision END)::sys.tinyint AS precision,
         (CASE WHEN ty.name IN ('decimal', 'numeric') THEN (CASE WHEN a.atttypmod < 4 THEN 0 ELSE (a.atttypmod - 4) & 65535 END)
               ELSE ty.scale END)::sys.tinyint AS scale,
         (CASE WHEN ty.name IN ('nvarchar', 'nchar', 'varchar', 'char', 'text', 'ntext') THEN 'SQL_Latin1_General_CP1_CI_AS' END)::varchar(128) AS collation_name,
         (NOT a.attnotnull)::int::sys.bit AS is_nullable, (a.attidentity <> '')::int::sys.bit AS is_identity,
         (a.attgenerated <> '')::int::sys.bit AS is_computed, COALESCE(ct.is_rowguidcol, false)::int::sys.bit AS is_rowguidcol,
         COALESCE(d.oid::int, 0) AS default_object_id
  FROM pg_attribute a JOIN pg_class c ON c.oid = a.attrelid JOIN pg_namespace n ON n.oid = c.relnamespace
  LEFT JOIN sys.tsql_column_types ct ON ct.relid = a.attrelid AND ct.attnum = a.attnum
  JOIN sys.types ty ON ty.name = (CASE WHEN ct.name IN ('varchar', 'char', 'text', 'ntext', 'image', 'numeric') THEN ct.name
                                       ELSE sys.tsql_type_name(a.atttypid, a.atttypmod) END) AND ty.user_type_id = ty.system_type_id
  LEFT JOIN pg_attrdef d ON d.adrelid = a.attrelid AND d.adnum = a.attnum AND a.attgenerated = ''
  WHERE n.nspname = 'dbo' AND c.relkind IN ('r', 'p', 'v') AND a.attnum > 0 AND NOT a.attisdropped;

CREATE VIEW sys.identity_columns AS
  SELECT a.attrelid::int AS object_id, a.attnum::int AS column_id, a.attname::varchar(128) AS name,
         s.seqstart AS seed_value, s.seqincrement AS increment_value
  FROM pg_attribute a JOIN pg_class c ON c.oid = a.attrelid JOIN pg_namespace n ON n.oid = c.relnamespace
  JOIN pg_sequence s ON s.seqrelid = pg_get_serial_sequence(quote_ident(n.nspname) || '.' || quote_ident(c.relname), a.attname)::regclass
  WHERE n.nspname = 'dbo' AND a.attidentity <> '';
CREATE VIEW sys.computed_columns AS
  SELECT a.attrelid::int AS object_id, a.attnum::int AS column_id, a.attname::varchar(128) AS name,
         ('(' || pg_get_expr(d.adbin, d.adrelid) || ')')::text AS definition
  FROM pg_attribute a JOIN pg_attrdef d ON d.adrelid = a.attrelid AND d.adnum = a.attnum
  JOIN pg_class c ON c.oid = a.attrelid JOIN pg_namespace n ON n.oid = c.relnamespace
  WHERE n.nspname = 'dbo' AND a.attgenerated <> '';

CREATE VIEW sys.indexes AS
  SELECT i.indrelid::int AS object_id, ic.relname::varchar(128) AS name,
         (CASE WHEN i.indisprimary THEN 1 ELSE 1 + row_number() OVER (PARTITION BY i.indrelid, i.indisprimary ORDER BY i.indexrelid) END)::int AS index_id,
         (CASE WHEN i.indisprimary THEN 1 ELSE 2 END)::sys.tinyint AS type,
         (CASE WHEN i.indisprimary THEN 'CLUSTERED' ELSE 'NONCLUSTERED' END)::varchar(60) AS type_desc,
         i.indisunique::int::sys.bit AS is_unique, i.indisprimary::int::sys.bit AS is_primary_key,
         EXISTS (SELECT 1 FROM pg_constraint k WHERE k.conindid = i.indexrelid AND k.contype = 'u')::int::sys.bit AS is_unique_constraint,
         0::sys.bit AS ignore_dup_key, 0::sys.bit AS is_padded, 0::sys.bit AS is_hypothetical, 0::sys.bit AS is_disabled,
         0::sys.tinyint AS fill_factor, 1 AS data_space_id, i.indexrelid AS pg_index_oid
  FROM pg_index i JOIN pg_class ic ON ic.oid = i.indexrelid JOIN pg_class c ON c.oid = i.indrelid
  JOIN pg_namespace n ON n.oid = c.relnamespace WHERE n.nspname = 'dbo';
CREATE VIEW sys.index_columns AS
  SELECT x.object_id, x.index_id, k.ordinality::int AS index_column_id, k.attnum::int AS column_id,
         (CASE WHEN k.ordinality > i.indnkeyatts THEN 0 ELSE k.ordinality END)::sys.tinyint AS key_ordinal,
         ((i.indoption[k.ordinality - 1] & 1) <> 0)::int::sys.bit AS is_descending_key, (k.ordinality > i.indnkeyatts)::int::sys.bit AS is_included_column
  FROM sys.indexes x JOIN pg_index i ON i.indexrelid = x.pg_index_oid
  CROSS JOIN LATERAL unnest(i.indkey::int2[]) WITH ORDINALITY AS k(attnum, ordinality);
-- SQL Server 2000's catalog as 014's maintenance console reads it: syscolumns joined with systypes on xtype,
-- sysindexes (indid 1 = the clustered index, here the primary key's) with sysindexkeys; ids as in the views above.
CREATE VIEW sys.syscolumns AS
  SELECT name COLLATE sys.tsql_ci AS name, object_id AS id, system_type_id AS xtype, max_length AS length, precision AS xprec,
         scale AS xscale, column_id::smallint AS colid, column_id::smallint AS colorder, is_nullable::int AS isnullable
  FROM sys.columns;
CREATE VIEW sys.systypes AS SELECT name, system_type_id AS xtype, user_type_id::smallint AS xusertype FROM sys.types;
CREATE VIEW sys.sysindexes AS SELECT object_id AS id, index_id::smallint AS indid, name FROM sys.indexes;
CREATE VIEW sys.sysindexkeys AS
  SELECT object_id AS id, index_id::smallint AS indid, column_id::smallint AS colid, key_ordinal::smallint AS keyno
  FROM sys.index_columns WHERE key_ordinal > 0;
CREATE VIEW sys.key_constraints AS
  SELECT k.conname::varchar(128) AS name, k.oid::int AS object_id, k.conrelid::int AS parent_object_id,
         (CASE k.contype WHEN 'p' THEN 'PK' ELSE 'UQ' END)::char(2) AS type, x.index_id AS unique_index_id, 0::sys.bit AS is_system_named
  FROM pg_constraint k JOIN pg_namespace n ON n.oid = k.connamespace JOIN sys.indexes x ON x.pg_index_oid = k.conindid
  WHERE n.nspname = 'dbo' AND k.contype IN ('p', 'u');
CREATE VIEW sys.foreign_keys AS
  SELECT k.conname::varchar(128) AS name, k.oid::int AS object_id, k.conrelid::int AS parent_object_id, k.confrelid::int AS referenced_object_id,
         x.index_id AS key_index_id, 'F'::char(2) AS type,
         EXISTS (SELECT 1 FROM pg_trigger t WHERE t.tgconstraint = k.oid AND t.tgrelid = k.conrelid AND t.tgenabled = 'D')::int::sys.bit AS is_disabled,
         0::sys.bit AS is_not_for_replication, 0::sys.bit AS is_not_trusted, 0::sys.bit AS is_system_named,
         (CASE k.confdeltype WHEN 'c' THEN 1 WHEN 'n' THEN 2 WHEN 'd' THEN 3 ELSE 0 END)::sys.tinyint AS delete_referential_action,
         (CASE k.confupdtype WHEN 'c' THEN 1 WHEN 'n' THEN 2 WHEN 'd' THEN 3 ELSE 0 END)::sys.tinyint AS update_referential_action
  FROM pg_constraint k JOIN pg_namespace n ON n.oid = k.connamespace LEFT JOIN sys.indexes x ON x.pg_index_oid = k.conindid
  WHERE n.nspname = 'dbo' AND k.contype = 'f';
CREATE VIEW sys.foreign_key_columns AS
  SELECT k.oid::int AS constraint_object_id, u.ordinality::int AS constraint_column_id, k.conrelid::int AS parent_object_id,
         u.parent_column::int AS parent_column_id, k.confrelid::int AS referenced_object_id, u.referenced_column::int AS referenced_column_id
  FROM pg_constraint k JOIN pg_namespace n ON n.oid = k.connamespace
  CROSS JOIN LATERAL unnest(k.conkey, k.confkey) WITH ORDINALITY AS u(parent_column, referenced_column, ordinality)
  WHERE n.nspname = 'dbo' AND k.contype = 'f';
CREATE VIEW sys.check_constraints AS
  SELECT k.conname::varchar(128) AS name, k.oid::int AS object_id, k.conrelid::int AS parent_object_id,
         (CASE WHEN array_length(k.conkey, 1) = 1 THEN k.conkey[1] ELSE 0 END)::int AS parent_column_id, 'C'::char(2) AS type,
         ('(' || pg_get_expr(k.conbin, k.conrelid) || ')')::text AS definition,
         0::sys.bit AS is_disabled, 0::sys.bit AS is_not_for_replication, 0::sys.bit AS is_system_named
  FROM pg_constraint k JOIN pg_namespace n ON n.oid = k.connamespace WHERE n.nspname = 'dbo' AND k.contype = 'c';
CREATE VIEW sys.sql_expression_dependencies AS
  SELECT DISTINCT r.ev_class::int AS referencing_id, 1 AS referencing_class, 1 AS referenced_class, d.refobjid::int AS referenced_id,
         'dbo'::varchar(128) AS referenced_schema_name, c.relname::varchar(128) AS referenced_entity_name, 0::sys.bit AS is_schema_bound_reference
  FROM pg_depend d JOIN pg_rewrite r ON r.oid = d.objid JOIN pg_class c ON c.oid = d.refobjid
  JOIN pg_namespace n ON n.oid = c.relnamespace
  WHERE d.classid = 'pg_rewrite'::regclass AND d.refclassid = 'pg_class'::regclass AND d.refobjid <> r.ev_class AND n.nspname = 'dbo';

CREATE VIEW sys.databases AS
  SELECT datname::varchar(128) AS name, oid::int AS database_id, 'SQL_Latin1_General_CP1_CI_AS'::varchar(128) AS collation_name
  FROM pg_database WHERE NOT datistemplate AND datname <> 'postgres';
CREATE VIEW sys.database_files AS
  SELECT 1 AS file_id, current_database()::varchar(128) AS name, 0::sys.tinyint AS type, 'ROWS'::varchar(60) AS type_desc,
         (current_setting('data_directory', true) || '/base/' || (SELECT oid FROM pg_database WHERE datname = current_database()))::varchar(260) AS physical_name
  UNION ALL
  SELECT 2, (current_database() || '_log')::varchar(128), 1::sys.tinyint, 'LOG'::varchar(60), (current_setting('data_directory', true) || '/pg_wal')::varchar(260);
CREATE VIEW sys.sysprocesses AS
  SELECT pid AS spid, usename::varchar(128) AS loginame, datid::int AS dbid, application_name::varchar(128) AS program_name,
         COALESCE(client_addr::text, '')::varchar(128) AS hostname, COALESCE(state, '')::varchar(30) AS status, backend_start::timestamp(3) AS login_time
  FROM pg_stat_activity WHERE backend_type = 'client backend';
CREATE VIEW sys.schemas AS
  SELECT nspname::varchar(128) AS name, oid::int AS schema_id FROM pg_namespace WHERE nspname IN ('dbo', 'sys');

DROP FUNCTION IF EXISTS sys.object_id(text, text);
CREATE FUNCTION sys.object_id(object_name text, object_type text DEFAULT NULL) RETURNS int LANGUAGE sql STABLE AS $$
  SELECT o.object_id FROM sys.objects o
  WHERE lower(o.name) = lower(regexp_replace(regexp_replace(object_name, '^.*[.]', ''), '^\[|\]$', '', 'g'))
    AND (object_type IS NULL OR o.type = upper(trim(object_type)))
  ORDER BY o.object_id LIMIT 1 $$;
CREATE OR REPLACE FUNCTION sys.objectproperty(id int, property text) RETURNS int LANGUAGE sql STABLE AS $$
  SELECT CASE lower(property)
    WHEN 'isusertable' THEN (o.type = 'U')::int
    WHEN 'istable' THEN (o.type = 'U')::int
    WHEN 'isview' THEN (o.type = 'V')::int
    WHEN 'isprocedure' THEN (o.type = 'P')::int
    WHEN 'istrigger' THEN (o.type = 'TR')::int
    WHEN 'isprimarykey' THEN (o.type = 'PK')::int
    WHEN 'isforeignkey' THEN (o.type = 'F')::int
    WHEN 'ismsshipped' THEN 0
    WHEN 'tablehasprimarykey' THEN EXISTS (SELECT 1 FROM pg_constraint k WHERE k.conrelid = id AND k.contype = 'p')::int
    WHEN 'cnstisdisabled' THEN EXISTS (SELECT 1 FROM pg_trigger t JOIN pg_constraint k ON k.oid = t.tgconstraint
                                       WHERE k.oid = id AND t.tgrelid = k.conrelid AND t.tgenabled = 'D')::int
    WHEN 'execistriggerdisabled' THEN EXISTS (SELECT 1 FROM pg_trigger t WHERE t.oid = id AND t.tgenabled = 'D')::int
    WHEN 'execisinserttrigger' THEN EXISTS (SELECT 1 FROM pg_trigger t WHERE t.oid = id AND (t.tgtype & 4) <> 0)::int
    WHEN 'execisdeletetrigger' THEN EXISTS (SELECT 1 FROM pg_trigger t WHERE t.oid = id AND (t.tgtype & 8) <> 0)::int
    WHEN 'execisupdatetrigger' THEN EXISTS (SELECT 1 FROM pg_trigger t WHERE t.oid = id AND (t.tgtype & 16) <> 0)::int
    WHEN 'execisaftertrigger' THEN EXISTS (SELECT 1 FROM pg_trigger t WHERE t.oid = id AND (t.tgtype & 66) = 0)::int
    END
  FROM sys.objects o WHERE o.object_id = id LIMIT 1 $$;
CREATE OR REPLACE FUNCTION sys.db_name(id int) RETURNS varchar(128) LANGUAGE sql STABLE AS $$
  SELECT datname::varchar(128) FROM pg_database WHERE oid = id $$;
CREATE OR REPLACE FUNCTION sys.is_srvrolemember(role text) RETURNS int LANGUAGE sql STABLE AS $$
  SELECT CASE WHEN lower(role) = 'sysadmin' THEN (SELECT rolsuper::int FROM pg_roles WHERE rolname = session_user) ELSE 0 END $$;
CREATE OR REPLACE FUNCTION sys.has_dbaccess(name text) RETURNS int LANGUAGE sql STABLE AS $$
  SELECT has_database_privilege(session_user, d.datname, 'CONNECT')::int FROM pg_database d WHERE lower(d.datname) = lower(name) LIMIT 1 $$;
-- CREATE TRIGGER name ON table FOR|AFTER events AS ...: the trigger is made on the table, but its T-SQL body
-- is not run by the stand-in; firing it raises an error rather than skipping the body.
CREATE OR REPLACE FUNCTION sys.tsql_trigger_not_run() RETURNS trigger LANGUAGE plpgsql AS $$
BEGIN
  RAISE EXCEPTION USING ERRCODE = '0A000', MESSAGE = format('The T-SQL body of trigger ''%s'' is not run by the stand-in.', TG_NAME);
END $$;
CREATE OR REPLACE FUNCTION sys.create_trigger(p_name text, p_table text, p_events text[]) RETURNS void LANGUAGE plpgsql AS $$
DECLARE r record;
BEGIN
  SELECT c.oid INTO r FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace
  WHERE n.nspname = 'dbo' AND c.relkind IN ('r', 'p') AND lower(c.relname) = lower(p_table);
  IF NOT FOUND THEN
    RAISE EXCEPTION USING ERRCODE = '42P01', MESSAGE = format('Invalid object name ''%s''.', p_table);
  END IF;
  IF p_events <@ ARRAY['INSERT', 'UPDATE', 'DELETE'] IS NOT TRUE OR cardinality(p_events) = 0 THEN
    RAISE EXCEPTION USING ERRCODE = '42601', MESSAGE = 'Incorrect syntax near ''TRIGGER''.';
  END IF;
  EXECUTE format('CREATE TRIGGER %I AFTER %s ON %s FOR EACH STATEMENT EXECUTE FUNCTION sys.tsql_trigger_not_run()',
                 p_name, array_to_string(p_events, ' OR '), r.oid::regclass);
END $$;
-- DROP TRIGGER [dbo].name: PostgreSQL names the trigger's table too.
CREATE OR REPLACE FUNCTION sys.drop_trigger(p_name text) RETURNS void LANGUAGE plpgsql AS $$
DECLARE r record;
BEGIN
  SELECT t.tgname, t.tgrelid INTO r FROM pg_trigger t JOIN pg_class c ON c.oid = t.tgrelid JOIN pg_namespace n ON n.oid = c.relnamespace
  WHERE n.nspname = 'dbo' AND NOT t.tgisinternal AND lower(t.tgname) = lower(p_name);
  IF NOT FOUND THEN
    RAISE EXCEPTION USING ERRCODE = '42704', MESSAGE = format('Cannot drop the trigger ''%s'', because it does not exist or you do not have permission.', p_name);
  END IF;
  EXECUTE format('DROP TRIGGER %I ON %s', r.tgname, r.tgrelid::regclass);
END $$;
-- ENABLE|DISABLE TRIGGER name ON table.
CREATE OR REPLACE FUNCTION sys.enable_trigger(p_name text, p_table text, p_enable boolean) RETURNS void LANGUAGE plpgsql AS $$
DECLARE r record;
BEGIN
  SELECT t.tgname, t.tgrelid INTO r FROM pg_trigger t JOIN pg_class c ON c.oid = t.tgrelid JOIN pg_namespace n ON n.oid = c.relnamespace
  WHERE n.nspname = 'dbo' AND NOT t.tgisinternal AND lower(t.tgname) = lower(p_name) AND lower(c.relname) = lower(p_table);
  IF NOT FOUND THEN
    RAISE EXCEPTION USING ERRCODE = '42704', MESSAGE = format('Cannot find the object "%s" because it does not exist or you do not have permissions.', p_name);
  END IF;
  EXECUTE format('ALTER TABLE %s %s TRIGGER %I', r.tgrelid::regclass, CASE WHEN p_enable THEN 'ENABLE' ELSE 'DISABLE' END, r.tgname);
END $$;
-- ALTER TABLE t DROP CONSTRAINT name: a constraint, or a default named as SQL Server names it.
CREATE OR REPLACE FUNCTION sys.drop_constraint(p_table text, p_name text) RETURNS void LANGUAGE plpgsql AS $$
DECLARE r record;
BEGIN
  SELECT k.conname, k.conrelid INTO r FROM pg_constraint k JOIN pg_class c ON c.oid = k.conrelid JOIN pg_namespace n ON n.oid = c.relnamespace
  WHERE n.nspname = 'dbo' AND lower(c.relname) = lower(p_table) AND lower(k.conname) = lower(p_name);
  IF FOUND THEN
    EXECUTE format('ALTER TABLE %s DROP CONSTRAINT %I', r.conrelid::regclass, r.conname);
    RETURN;
  END IF;
  SELECT d.parent_object_id, d.parent_column_id, a.attname INTO r FROM sys.default_constraints d
  JOIN pg_attribute a ON a.attrelid = d.parent_object_id AND a.attnum = d.parent_column_id
  JOIN pg_class c ON c.oid = d.parent_object_id
  WHERE lower(c.relname) = lower(p_table) AND lower(d.name) = lower(p_name);
  IF NOT FOUND THEN
    RAISE EXCEPTION USING ERRCODE = '42704', MESSAGE = format('''%s'' is not a constraint.', p_name);
  END IF;
  EXECUTE format('ALTER TABLE %s ALTER COLUMN %I DROP DEFAULT', r.parent_object_id::regclass, r.attname);
  DELETE FROM sys.tsql_default_names WHERE relid = r.parent_object_id AND attnum = r.parent_column_id;
END $$;
