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

-- Records: ID cards (CCCD), student cards, military service, alumni, admission documents.

-- The given name: the last word of a full name (ordering students the Vietnamese way).
CREATE OR REPLACE FUNCTION getName(Ho_ten varchar)
RETURNS varchar AS $$
    SELECT regexp_replace(trim(coalesce($1, '')), '^.* ', '');
$$ LANGUAGE sql IMMUTABLE;

CREATE OR REPLACE FUNCTION STU_QuanLyCCCD_Insert(Ho_ten varchar, So_Cccd varchar, Ngay_cap timestamp,
    Image_MatTruoc varchar, Image_MatSau varchar)
RETURNS int AS $$
    INSERT INTO STU_QuanLyCCCD (Ho_ten, So_Cccd, Ngay_cap, Image_MatTruoc, Image_MatSau)
    VALUES ($1, $2, $3, $4, $5) RETURNING ID_cccd;
$$ LANGUAGE sql;

-- The ID-card data of the students of the listed classes (or of the one student, Sinh_vien > 0).
CREATE OR REPLACE FUNCTION STU_CccdSv_Load(ID_lops varchar, Sinh_vien int)
RETURNS TABLE(Chon boolean, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_lop varchar,
    CMND varchar, Ngay_cap timestamp, Noi_cap varchar, ImageAnhCMND varchar, ImageAnhCMNDMatSau varchar) AS $$
    SELECT false, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop, hs.CMND, hs.Ngay_cap, hs.Noi_cap,
           hs.ImageAnhCMND, hs.ImageAnhCMNDMatSau
    FROM STU_DanhSach ds
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    WHERE ds.ID_lop = ANY (STU_ID_List($1)) AND ($2 <= 0 OR ds.ID_sv = $2)
    ORDER BY l.Ten_lop, getName(hs.Ho_ten), hs.Ho_ten;
$$ LANGUAGE sql;

-- Clears a student's ID-card number (Anh = 0) or its pictures (Anh = 1).
CREATE OR REPLACE FUNCTION STU_CccdSv_Delete(ID_sv int, Anh int)
RETURNS int AS $$
    WITH u AS (
        UPDATE STU_HoSoSinhVien hs
        SET CMND = CASE WHEN $2 = 0 THEN NULL ELSE hs.CMND END,
            Ngay_cap = CASE WHEN $2 = 0 THEN NULL ELSE hs.Ngay_cap END,
            Noi_cap = CASE WHEN $2 = 0 THEN NULL ELSE hs.Noi_cap END,
            ImageAnhCMND = CASE WHEN $2 = 1 THEN NULL ELSE hs.ImageAnhCMND END,
            ImageAnhCMNDMatSau = CASE WHEN $2 = 1 THEN NULL ELSE hs.ImageAnhCMNDMatSau END
        WHERE hs.ID_sv = $1 RETURNING 1)
    SELECT count(*)::int FROM u;
$$ LANGUAGE sql;

-- The students studying in the listed classes with their card: ID_the_sv 0 for none.
CREATE OR REPLACE FUNCTION STU_TheSinhVien_Load(ID_lops varchar)
RETURNS TABLE(ID_the_sv int, Xin_cap_lai boolean, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp,
    Gioi_tinh varchar, Ten_lop varchar, Ngay_cap_the_sv timestamp) AS $$
    SELECT coalesce(t.ID_the_sv, 0), coalesce(t.Xin_cap_lai, 0) <> 0, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh,
           gt.Gioi_tinh, l.Ten_lop, t.Ngay_cap_the_sv
    FROM STU_DanhSach ds
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    LEFT JOIN STU_GioiTinh gt ON gt.ID_gioi_tinh = hs.ID_gioi_tinh
    LEFT JOIN STU_TheSinhVien t ON t.ID_sv = ds.ID_sv
    WHERE ds.ID_lop = ANY (STU_ID_List($1)) AND ds.Trang_thai = 0
    ORDER BY l.Ten_lop, getName(hs.Ho_ten), hs.Ho_ten;
$$ LANGUAGE sql;

-- Issues a card to the student (a new one, dated today, in place of one asked for again).
CREATE OR REPLACE FUNCTION STU_TheSinhVien_Insert(ID_sv int)
RETURNS int AS $$
    DELETE FROM STU_TheSinhVien t WHERE t.ID_sv = $1;
    INSERT INTO STU_TheSinhVien (ID_sv) VALUES ($1) RETURNING ID_the_sv;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_TheSinhVien_XinCapLai(ID_the_sv int)
RETURNS int AS $$
    WITH u AS (UPDATE STU_TheSinhVien t SET Xin_cap_lai = 1 WHERE t.ID_the_sv = $1 RETURNING 1)
    SELECT count(*)::int FROM u;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_TheSinhVien_Delete(ID_the_svs varchar)
RETURNS int AS $$
    WITH d AS (DELETE FROM STU_TheSinhVien t WHERE t.ID_the_sv = ANY (STU_ID_List($1)) RETURNING 1)
    SELECT count(*)::int FROM d;
$$ LANGUAGE sql;

-- The alumni: the students who graduated or whose class left school (Id_sv, ID_ds 0), then those
-- added by hand or imported (ID_ds, Id_sv 0).
CREATE OR REPLACE FUNCTION STU_DanhSachCuuSinhVien_Load()
RETURNS TABLE(Chon boolean, Ho_ten varchar, Ngay_sinh timestamp, Dienthoai_canhan varchar, Email varchar,
    Khoa_hoc varchar, Chuyen_nganh varchar, Co_quan_cong_tac varchar, Dia_chi_co_quan varchar,
    Chuc_vu_can_bo varchar, Ghi_chu varchar, Id_sv int, ID_ds int) AS $$
    SELECT * FROM (
        SELECT DISTINCT ON (hs.ID_sv) false, hs.Ho_ten, hs.Ngay_sinh, hs.DienThoai_CaNhan, hs.Email,
               l.Khoa_hoc::varchar, cn.Chuyen_nganh, hs.Co_quan_cong_tac, hs.Dia_chi_co_quan, hs.Chuc_vu_can_bo,
               ''::varchar, hs.ID_sv, 0
        FROM STU_DanhSach ds
        JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
        JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
        LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = l.ID_chuyen_nganh
        WHERE ds.Da_tot_nghiep <> 0 OR l.Ra_truong <> 0
        ORDER BY hs.ID_sv, l.Khoa_hoc DESC) sv
    UNION ALL
    SELECT false, c.Ho_ten, c.Ngay_sinh, c.SDT, c.Email, c.Khoa_hoc, c.Chuyen_nganh, c.Don_vi_cong_tac,
           c.Dia_chi_cong_tac, c.Chuc_vu_cong_tac, c.Ghi_chu, 0, c.ID_ds
    FROM STU_DanhSachCuuSinhVien c;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhSachCuuSinhVien_Save(ID_ds int, Ho_ten varchar, Ngay_sinh timestamp, SDT varchar,
    Email varchar, Khoa_hoc varchar, Chuyen_nganh varchar, Don_vi_cong_tac varchar, Dia_chi_cong_tac varchar,
    Chuc_vu_cong_tac varchar, Ghi_chu varchar)
RETURNS int AS $$
    -- ID_ds 0 adds an alumnus; another updates that one. Gives the number of rows written.
    WITH i AS (
        INSERT INTO STU_DanhSachCuuSinhVien (Ho_ten, Ngay_sinh, SDT, Email, Khoa_hoc, Chuyen_nganh, Don_vi_cong_tac,
            Dia_chi_cong_tac, Chuc_vu_cong_tac, Ghi_chu)
        SELECT $2, $3, $4, $5, $6, $7, $8, $9, $10, $11 WHERE $1 = 0 RETURNING 1),
    u AS (
        UPDATE STU_DanhSachCuuSinhVien c SET Ho_ten = $2, Ngay_sinh = $3, SDT = $4, Email = $5, Khoa_hoc = $6,
            Chuyen_nganh = $7, Don_vi_cong_tac = $8, Dia_chi_cong_tac = $9, Chuc_vu_cong_tac = $10, Ghi_chu = $11
        WHERE $1 <> 0 AND c.ID_ds = $1 RETURNING 1)
    SELECT ((SELECT count(*) FROM i) + (SELECT count(*) FROM u))::int;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhSachCuuSinhVien_Delete(ID_ds int)
RETURNS void AS $$
    DELETE FROM STU_DanhSachCuuSinhVien c WHERE c.ID_ds = $1;
$$ LANGUAGE sql;

-- The documents (Phai_nop as true/false).
CREATE OR REPLACE FUNCTION dmGiayTo_Load()
RETURNS TABLE(ID_giay_to int, Ma_giay_to varchar, Ten_giay_to varchar, Phai_nop boolean) AS $$
    SELECT g.ID_giay_to, g.Ma_giay_to, g.Ten_giay_to, g.Phai_nop <> 0 FROM dmGiayTo g ORDER BY g.Ten_giay_to;
$$ LANGUAGE sql;

-- ID_giay_to 0 adds a document; another updates that one; Xoa = 1 deletes it.
CREATE OR REPLACE FUNCTION dmGiayTo_Save(ID_giay_to int, Ma_giay_to varchar, Ten_giay_to varchar, Phai_nop int, Xoa int)
RETURNS void AS $$
    INSERT INTO dmGiayTo (Ma_giay_to, Ten_giay_to, Phai_nop) SELECT $2, $3, $4 WHERE $1 = 0;
    UPDATE dmGiayTo g SET Ma_giay_to = $2, Ten_giay_to = $3, Phai_nop = $4 WHERE $1 <> 0 AND $5 = 0 AND g.ID_giay_to = $1;
    DELETE FROM dmGiayTo g WHERE $5 = 1 AND g.ID_giay_to = $1;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION dmGiayTo_NamHe_Load(Nam_nhap_hoc int, ID_he int, ID_doi_tuong_ts int)
RETURNS TABLE(ID_giay_to int) AS $$
    SELECT n.ID_giay_to FROM dmGiayTo_NamHe n
    WHERE n.Nam_nhap_hoc = $1 AND n.ID_he = $2 AND n.ID_doi_tuong_ts = $3 ORDER BY n.ID_giay_to;
$$ LANGUAGE sql;

-- Asks (Xoa = 0) or no longer asks (Xoa = 1) the document of the intake year, programme and group.
CREATE OR REPLACE FUNCTION dmGiayTo_NamHe_Save(ID_giay_to int, Nam_nhap_hoc int, ID_he int, ID_doi_tuong_ts int, Xoa int)
RETURNS void AS $$
    INSERT INTO dmGiayTo_NamHe (ID_giay_to, Nam_nhap_hoc, ID_he, ID_doi_tuong_ts) SELECT $1, $2, $3, $4 WHERE $5 = 0
    ON CONFLICT DO NOTHING;
    DELETE FROM dmGiayTo_NamHe n WHERE $5 = 1 AND n.ID_giay_to = $1 AND n.Nam_nhap_hoc = $2 AND n.ID_he = $3
        AND n.ID_doi_tuong_ts = $4;
$$ LANGUAGE sql;

-- Exams, courses and rooms.

-- The classes of the credit courses of a period (MonTinChi_Bussines), under the systems and
-- faculties that may register: all (Tat_ca = 1), or those of the department's subjects
-- (Loc_ID_bm) or open to the faculty (Loc_ID_khoa); only the courses listed in ID_mon_tcs unless empty.
CREATE OR REPLACE FUNCTION PLAN_MonTinChi_DanhSachLop(Ky_dang_ky int, Tat_ca int, Loc_ID_bm int, Loc_ID_khoa int, ID_mon_tcs varchar)
RETURNS TABLE(ID_he int, Ten_he varchar, ID_khoa int, Ten_khoa varchar, ID_mon_tc int, Ky_hieu_lop_tc varchar,
    ID_mon int, Ten_mon varchar, So_tin_chi int, ID_lop_tc int, Ten_lop_tc varchar, Ten_phong varchar) AS $$
    SELECT pv.ID_he, h.Ten_he, pv.ID_khoa, k.Ten_khoa, m.ID_mon_tc, m.Ky_hieu_lop_tc, m.ID_mon, mh.Ten_mon,
           m.So_tin_chi, l.ID_lop_tc, l.Ten_lop_tc, l.Ten_phong
    FROM PLAN_MonTinChi_TC m
    JOIN dmMonHoc mh ON mh.ID_mon = m.ID_mon
    JOIN PLAN_PhamViDangKy_TC pv ON pv.ID_mon_tc = m.ID_mon_tc
    JOIN PLAN_LopTinChi_TC l ON l.ID_mon_tc = m.ID_mon_tc
    LEFT JOIN STU_He h ON h.ID_he = pv.ID_he
    LEFT JOIN STU_Khoa k ON k.ID_khoa = pv.ID_khoa
    WHERE m.Ky_dang_ky = $1
      AND ($2 = 1 OR mh.ID_bm = $3 OR pv.ID_khoa = $4)
      AND (coalesce(trim($5), '') = '' OR m.ID_mon_tc = ANY (STU_ID_List($5)))
    ORDER BY pv.ID_he, pv.ID_khoa, m.Ky_hieu_lop_tc, l.ID_lop_tc;
$$ LANGUAGE sql;
