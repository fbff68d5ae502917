-- Stand-in for SQL Server: the T-SQL built-ins that MeldaDex's SQL (src/*.vb) calls and that
-- PostgreSQL 15 lacks. SqlServerAdapter.Rewrite() handles the rest (TOP, CONVERT, CAST, N'',
-- dbo. prefixes ...). Safe to load again and again: CREATE OR REPLACE / DROP ... IF EXISTS.
-- Used by: getdate() lorlaVia_DanhSachSinhVienKTX, _DoiTuongMienGiam, _NVQS; isnull() and
-- year() lorlaVia_DanhSachSinhVien_NVQS; text + text TreeViewLopTinChiNew, _DoiTuongTroCap.

-- GETDATE(): local date and time, without time zone like SQL Server's datetime.
CREATE OR REPLACE FUNCTION getdate() RETURNS timestamp
    LANGUAGE sql STABLE AS $$ SELECT localtimestamp $$;

-- ISNULL(a, b): anycompatible lets isnull(smallint_col, 0) and isnull(varchar_col, '') resolve.
CREATE OR REPLACE FUNCTION isnull(anycompatible, anycompatible) RETURNS anycompatible
    LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce($1, $2) $$;

-- YEAR(d): a date argument is cast to timestamp implicitly.
CREATE OR REPLACE FUNCTION year(timestamp) RETURNS integer
    LANGUAGE sql IMMUTABLE STRICT AS $$ SELECT extract(year FROM $1)::integer $$;

-- 'a' + b: T-SQL string concatenation (NULL if either side is NULL, as in SQL Server).
CREATE OR REPLACE FUNCTION tsql_text_plus(text, text) RETURNS text
    LANGUAGE sql IMMUTABLE STRICT AS $$ SELECT $1 || $2 $$;
DROP OPERATOR IF EXISTS + (text, text);
CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = tsql_text_plus);
