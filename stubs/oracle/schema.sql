-- Stand-in for the Oracle server's SCOTT schema, loaded by start as the postgres superuser.
SELECT 'CREATE ROLE scott LOGIN PASSWORD ''tiger'''
 WHERE NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'scott') \gexec
SELECT 'CREATE DATABASE orcl OWNER scott'
 WHERE NOT EXISTS (SELECT FROM pg_database WHERE datname = 'orcl') \gexec
\connect orcl
SET client_min_messages = warning;
CREATE SCHEMA IF NOT EXISTS scott AUTHORIZATION scott;
-- Oracle converts character values to numbers on assignment.
DO $$ BEGIN
  CREATE CAST (varchar AS numeric) WITH INOUT AS ASSIGNMENT;
EXCEPTION WHEN duplicate_object THEN NULL;
END $$;
CREATE TABLE IF NOT EXISTS scott.emp (
  empno    numeric(4) PRIMARY KEY,
  ename    varchar(10),
  job      varchar(9),
  mgr      numeric(4),
  hiredate date,
  sal      numeric(7,2),
  comm     numeric(7,2),
  deptno   numeric(2)
);
ALTER TABLE scott.emp OWNER TO scott;
TRUNCATE scott.emp;
INSERT INTO scott.emp VALUES
  (7369, 'SMITH', 'CLERK',     7902, '1980-12-17',  800, NULL, 20),
  (7499, 'ALLEN', 'SALESMAN',  7698, '1981-02-20', 1600,  300, 30),
  (7698, 'BLAKE', 'MANAGER',   7839, '1981-05-01', 2850, NULL, 30),
  (7839, 'KING',  'PRESIDENT', NULL, '1981-11-17', 5000, NULL, 10),
  (7876, 'ADAMS', 'CLERK',     7788, '1987-05-23', 1100, NULL, 20),
  (7902, 'FORD',  'ANALYST',   7566, '1981-12-03', 3000, NULL, 20);
-- Oracle's shared SQL area, found without a schema name as through its public synonym.
CREATE EXTENSION IF NOT EXISTS pg_stat_statements;
CREATE OR REPLACE VIEW public.v$sqlarea AS
  SELECT query AS sql_text, calls AS executions FROM pg_stat_statements;
GRANT SELECT ON public.v$sqlarea TO scott;
GRANT pg_read_all_stats TO scott;
