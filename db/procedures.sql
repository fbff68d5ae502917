-- The stored procedures the program calls by name, as PostgreSQL functions of the same name
-- and parameters (without the @).

CREATE OR REPLACE FUNCTION SYS_NguoiDung_Load(UserName varchar)
RETURNS SETOF SYS_NguoiDung AS $$
    SELECT * FROM SYS_NguoiDung n WHERE lower(n.UserName) = lower($1);
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION SYS_ChucNang_Find(Ten_man_hinh varchar)
RETURNS SETOF int AS $$
    SELECT c.ID_chuc_nang FROM SYS_ChucNang c WHERE lower(c.Ten_man_hinh) = lower($1);
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION SYS_QuyenTruyCap_Load(UserID int, ID_chuc_nang int)
RETURNS SETOF SYS_QuyenTruyCap AS $$
    SELECT * FROM SYS_QuyenTruyCap q WHERE q.UserID = $1 AND q.ID_chuc_nang = $2;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION SYS_SuKienNguoiDung_Insert(UserName varchar, May_tram varchar, Noi_dung text,
    Chuc_nang int, ID_phan_he int, Loai_su_kien int)
RETURNS void AS $$
    INSERT INTO SYS_SuKienNguoiDung (UserName, May_tram, Noi_dung, Chuc_nang, ID_phan_he, Loai_su_kien)
    VALUES ($1, $2, $3, $4, $5, $6);
$$ LANGUAGE sql;
