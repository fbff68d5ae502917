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

-- Shared: the user's classes and roles (the start), classes and student lists (Lop_Bussines,
-- DanhSachSinhVien_Bussines). A list of IDs comes as text "1,2,3".

-- The numbers in a list of IDs ("0,3,7", "'12','15'") as an array.
CREATE OR REPLACE FUNCTION STU_ID_List(ids varchar)
RETURNS int[] AS $$
    SELECT coalesce(array_agg(x::int), '{}') FROM regexp_split_to_table(coalesce($1, ''), '[^0-9]+') x WHERE x <> '';
$$ LANGUAGE sql IMMUTABLE;

CREATE OR REPLACE FUNCTION SYS_NguoiDung_Lop_Load(UserID int)
RETURNS TABLE(ID_lop int) AS $$
    SELECT l.ID_lop FROM STU_Lop l
    WHERE EXISTS (SELECT 1 FROM SYS_NguoiDung n WHERE n.UserID = $1 AND n.Tat_ca_lop = 1)
       OR l.ID_lop IN (SELECT u.ID_lop FROM SYS_NguoiDung_Lop u WHERE u.UserID = $1)
    ORDER BY l.ID_lop;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION SYS_NguoiDung_VaiTro_Load(UserID int)
RETURNS TABLE(ID_vai_tro int, Ten_vai_tro varchar) AS $$
    SELECT v.ID_vai_tro, v.Ten_vai_tro FROM SYS_NguoiDung_VaiTro u JOIN SYS_VaiTro v ON v.ID_vai_tro = u.ID_vai_tro
    WHERE u.UserID = $1 ORDER BY v.ID_vai_tro;
$$ LANGUAGE sql;

-- The classes: those listed (Phan_quyen = 1) or all; Ra_truong and Quy_che filter unless -1.
CREATE OR REPLACE FUNCTION STU_Lop_DanhSach(ID_lops varchar, Ra_truong int, Quy_che int, Phan_quyen int)
RETURNS TABLE(Chon boolean, ID_lop int, Ten_lop varchar, ID_he int, Ten_he varchar, Quy_che smallint,
    ID_khoa int, Ten_khoa varchar, Khoa_hoc int, Nien_khoa varchar, ID_chuyen_nganh int, Chuyen_nganh varchar,
    ID_nganh int, Ten_nganh varchar, ID_dt int, ID_co_so_dt int, Ra_truong smallint) AS $$
    SELECT false, l.ID_lop, l.Ten_lop, l.ID_he, h.Ten_he, h.Quy_che, l.ID_khoa, k.Ten_khoa, l.Khoa_hoc, l.Nien_khoa,
           l.ID_chuyen_nganh, cn.Chuyen_nganh, cn.ID_nganh, n.Ten_nganh, l.ID_dt, l.ID_co_so_dt, l.Ra_truong
    FROM STU_Lop l
    LEFT JOIN STU_He h ON h.ID_he = l.ID_he
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = l.ID_chuyen_nganh
    LEFT JOIN STU_Nganh n ON n.ID_nganh = cn.ID_nganh
    WHERE ($4 <> 1 OR l.ID_lop = ANY (STU_ID_List($1)))
      AND ($2 = -1 OR l.Ra_truong = $2)
      AND ($3 = -1 OR h.Quy_che = $3)
    ORDER BY l.ID_he, l.Khoa_hoc, l.ID_chuyen_nganh, l.Ten_lop;
$$ LANGUAGE sql;

-- Each class with its homeroom teacher's contact (Lop_Bussines.DachSachGiaoVienChuNhiem).
CREATE OR REPLACE FUNCTION STU_Lop_GiaoVienChuNhiem_Load()
RETURNS TABLE(ID_lop int, Ten_lop varchar, Khoa_hoc int, Ten_he varchar, Ten_nganh varchar, ID_cb int,
    SDT varchar, Email varchar, Ten_dv varchar) AS $$
    SELECT l.ID_lop, l.Ten_lop, l.Khoa_hoc, h.Ten_he, n.Ten_nganh, coalesce(l.ID_cb, 0), g.SDT, g.Email, g.Ten_dv
    FROM STU_Lop l
    LEFT JOIN STU_He h ON h.ID_he = l.ID_he
    LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = l.ID_chuyen_nganh
    LEFT JOIN STU_Nganh n ON n.ID_nganh = cn.ID_nganh
    LEFT JOIN Plan_GiaoVien g ON g.ID_cb = l.ID_cb
    WHERE l.Ra_truong = 0
    ORDER BY h.Ten_he, n.Ten_nganh, l.Khoa_hoc, l.Ten_lop;
$$ LANGUAGE sql;

-- Sets a class's homeroom teacher; 0 or nothing clears it.
CREATE OR REPLACE FUNCTION STU_Lop_GiaoVienChuNhiem_Update(ID_lop int, ID_cb int)
RETURNS void AS $$
    UPDATE STU_Lop SET ID_cb = nullif($2, 0) WHERE STU_Lop.ID_lop = $1;
$$ LANGUAGE sql;

-- The students of the listed classes (or of all, Tat_ca_lop = 1): only those studying
-- (Dang_hoc = 1), and only those listed in ID_svs unless it is empty.
CREATE OR REPLACE FUNCTION STU_DanhSachSinhVien_Load(ID_lops varchar, Tat_ca_lop int, Dang_hoc int, ID_svs varchar)
RETURNS TABLE(Chon boolean, ID_sv int, ID_lop int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp,
    ID_gioi_tinh int, Gioi_tinh varchar, CMND varchar, Email varchar, DienThoai_CaNhan varchar, Dia_chi_tt varchar,
    Noi_sinh varchar, ID_doi_tuong_mien_giam int, Doi_tuong_mien_giam varchar, So_Dk_NVQS varchar,
    Ngay_Dk_NVQS timestamp, Trang_thai int, Trang_thai_hoc varchar, No_hoc_phi boolean,
    Check_trang_thai_dang_ky_hoc boolean, Ten_lop varchar, Khoa_hoc int, Nien_khoa varchar, ID_he int,
    Ten_he varchar, ID_khoa int, Ten_khoa varchar, ID_chuyen_nganh int, Chuyen_nganh varchar, Ten_nganh varchar) AS $$
    SELECT false, ds.ID_sv, ds.ID_lop, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, hs.ID_gioi_tinh, gt.Gioi_tinh, hs.CMND,
           hs.Email, hs.DienThoai_CaNhan, hs.Dia_chi_tt, t.Ten_tinh, hs.ID_doi_tuong_mien_giam, mg.Doi_tuong_mien_giam,
           hs.So_Dk_NVQS, hs.Ngay_Dk_NVQS, ds.Trang_thai, tth.Trang_thai, ds.No_hoc_phi <> 0,
           ds.Check_trang_thai_dang_ky_hoc <> 0, l.Ten_lop, l.Khoa_hoc, l.Nien_khoa, l.ID_he, h.Ten_he, l.ID_khoa,
           k.Ten_khoa, l.ID_chuyen_nganh, cn.Chuyen_nganh, n.Ten_nganh
    FROM STU_DanhSach ds
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    LEFT JOIN STU_GioiTinh gt ON gt.ID_gioi_tinh = hs.ID_gioi_tinh
    LEFT JOIN STU_Tinh t ON t.ID_tinh = hs.ID_tinh_ns
    LEFT JOIN STU_DoiTuongMienGiam mg ON mg.ID_doi_tuong_mien_giam = hs.ID_doi_tuong_mien_giam
    LEFT JOIN dmTrangThaiHoc tth ON tth.ID_tt = ds.Trang_thai
    LEFT JOIN STU_He h ON h.ID_he = l.ID_he
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = l.ID_chuyen_nganh
    LEFT JOIN STU_Nganh n ON n.ID_nganh = cn.ID_nganh
    WHERE ($2 = 1 OR ds.ID_lop = ANY (STU_ID_List($1)))
      AND ($3 <> 1 OR ds.Trang_thai = 0)
      AND (coalesce(trim($4), '') = '' OR ds.ID_sv = ANY (STU_ID_List($4)))
    ORDER BY l.Ten_lop, regexp_replace(hs.Ho_ten, '^.* ', ''), hs.Ho_ten;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION SYS_ThamSoBaoCao_Load()
RETURNS SETOF SYS_ThamSoBaoCao AS $$
    SELECT * FROM SYS_ThamSoBaoCao ORDER BY Ma_tham_so;
$$ LANGUAGE sql;

-- Admissions: class placement (PhanLop_Bussines, DanhSach_Bussines, HoSo_Bussines, lorlaVia_Lop).

-- One search condition of STU_PhanLop_DanhSach on the field, with the operator, against the
-- value $n; '' when field or operator is empty. Only the fields and operators the screen offers.
CREATE OR REPLACE FUNCTION STU_PhanLop_DieuKien(Field varchar, Opera varchar, n int)
RETURNS text AS $$
BEGIN
    IF coalesce(Field, '') = '' OR coalesce(Opera, '') = '' THEN RETURN ''; END IF;
    IF lower(Field) NOT IN ('ho_ten', 'ma_sv', 'sbd', 'nganh_tuyen_sinh', 'ten_nganh', 'id_gioi_tinh', 'dang_ky_hoc', 'tong_diem')
       OR lower(Opera) NOT IN ('=', '<>', '>', '>=', '<', '<=', 'like') THEN
        RAISE EXCEPTION 'Không tìm được theo điều kiện: % %', Field, Opera;
    END IF;
    IF lower(Opera) = 'like' THEN
        RETURN format(' AND s.%I::text ILIKE ''%%'' || $%s || ''%%''', lower(Field), n);
    ELSIF lower(Field) IN ('id_gioi_tinh', 'dang_ky_hoc', 'tong_diem') THEN
        RETURN format(' AND s.%I %s $%s::numeric', lower(Field), Opera, n);
    END IF;
    RETURN format(' AND s.%I %s $%s', lower(Field), Opera, n);
END $$ LANGUAGE plpgsql IMMUTABLE;

-- The admitted students of the year (all years: null) who are in no class yet, under the two
-- conditions, by given name; ID_lop and Ten_lop empty for the class each is dealt to.
CREATE OR REPLACE FUNCTION STU_PhanLop_DanhSach(Nam_nhap_hoc int, Field1 varchar, Opera1 varchar, Value1 varchar,
    Field2 varchar, Opera2 varchar, Value2 varchar)
RETURNS TABLE(Chon int, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, ID_gioi_tinh int, SBD varchar,
    Tong_diem numeric, Ten_he varchar, Nganh_tuyen_sinh varchar, Ten_nganh varchar, Dang_ky_hoc smallint,
    ID_lop int, Ten_lop varchar) AS $$
BEGIN
    RETURN QUERY EXECUTE
        'SELECT * FROM (SELECT 0 AS Chon, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, hs.ID_gioi_tinh, hs.SBD, hs.Tong_diem,
                h.Ten_he, hs.Nganh_tuyen_sinh, n.Ten_nganh, hs.Dang_ky_hoc, NULL::int AS ID_lop, NULL::varchar AS Ten_lop
            FROM STU_HoSoSinhVien hs
            LEFT JOIN STU_He h ON h.ID_he = hs.ID_he
            LEFT JOIN STU_Nganh n ON n.Ma_nganh = hs.Nganh_tuyen_sinh
            WHERE ($1 IS NULL OR hs.Nam_nhap_hoc = $1)
              AND NOT EXISTS (SELECT 1 FROM STU_DanhSach ds WHERE ds.ID_sv = hs.ID_sv)) s WHERE true'
        || STU_PhanLop_DieuKien(Field1, Opera1, 2) || STU_PhanLop_DieuKien(Field2, Opera2, 3)
        || ' ORDER BY regexp_replace(s.Ho_ten, ''^.* '', ''''), s.Ho_ten'
        USING Nam_nhap_hoc, Value1, Value2;
END $$ LANGUAGE plpgsql;

-- Puts the student into the class.
CREATE OR REPLACE FUNCTION STU_DanhSach_Insert(ID_sv int, ID_lop int, Active smallint, Mat_khau varchar)
RETURNS void AS $$
    INSERT INTO STU_DanhSach (ID_sv, ID_lop, Active, Mat_khau) VALUES ($1, $2, $3, $4);
$$ LANGUAGE sql;

-- Deletes the student's record and places in class lists.
CREATE OR REPLACE FUNCTION STU_HoSoSinhVien_Delete(ID_sv int)
RETURNS void AS $$
    DELETE FROM STU_DanhSach WHERE STU_DanhSach.ID_sv = $1;
    DELETE FROM STU_HoSoSinhVien WHERE STU_HoSoSinhVien.ID_sv = $1;
$$ LANGUAGE sql;

-- A new class, studying (lorlaVia_Lop).
CREATE OR REPLACE FUNCTION STU_Lop_Insert(Ten_lop varchar, ID_he int, ID_khoa int, ID_chuyen_nganh int, Khoa_hoc int,
    Nien_khoa varchar)
RETURNS int AS $$
    INSERT INTO STU_Lop (Ten_lop, ID_he, ID_khoa, ID_chuyen_nganh, Khoa_hoc, Nien_khoa, Ra_truong)
    VALUES ($1, $2, $3, $4, $5, $6, 0) RETURNING ID_lop;
$$ LANGUAGE sql;
