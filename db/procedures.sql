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

-- Statistics: head counts, student movement, rewards, discipline and conduct scores.

-- A student counted by lorlaVia_ThongKeSiSo_New, with the class's programme, faculty, cohort,
-- major and whether it has left school (Ra_truong).
CREATE TYPE STU_SinhVienThongKe AS (ID_sv int, ID_gioi_tinh int, ID_lop int, Ten_lop varchar, Ra_truong smallint,
    ID_he int, Ten_he varchar, ID_khoa int, Ten_khoa varchar, Khoa_hoc int, Chuyen_nganh varchar, Ma_chuyen_nganh varchar);

-- The students listed as studying (Trang_thai 0) in each class and admitted by the given day.
CREATE OR REPLACE FUNCTION STU_ThongKeDSSV(Ngay_tong_hop timestamp)
RETURNS SETOF STU_SinhVienThongKe AS $$
    SELECT hs.ID_sv, hs.ID_gioi_tinh, l.ID_lop, l.Ten_lop, l.Ra_truong, l.ID_he, h.Ten_he, l.ID_khoa, k.Ten_khoa, l.Khoa_hoc,
           cn.Chuyen_nganh, cn.Ma_chuyen_nganh
    FROM STU_DanhSach ds
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    LEFT JOIN STU_He h ON h.ID_he = l.ID_he
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = l.ID_chuyen_nganh
    WHERE ds.Trang_thai = 0 AND (hs.Ngay_nhap_hoc IS NULL OR hs.Ngay_nhap_hoc < $1::date + 1)
    ORDER BY l.Ten_lop, hs.Ho_ten;
$$ LANGUAGE sql;

-- As STU_ThongKeDSSV, the major named as the screen's trade list names it: "Name (Code) ".
CREATE OR REPLACE FUNCTION STU_ThongKeDSSV_QN(Ngay_tong_hop timestamp)
RETURNS SETOF STU_SinhVienThongKe AS $$
    SELECT ID_sv, ID_gioi_tinh, ID_lop, Ten_lop, Ra_truong, ID_he, Ten_he, ID_khoa, Ten_khoa, Khoa_hoc,
           (Chuyen_nganh || ' (' || coalesce(Ma_chuyen_nganh, '') || ') ')::varchar, Ma_chuyen_nganh
    FROM STU_ThongKeDSSV($1);
$$ LANGUAGE sql;

-- The classes a statistic covers: those listed (NULL: all), of the programme, faculty and
-- cohort given (0: any).
CREATE OR REPLACE FUNCTION STU_ThongKe_Lop(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int)
RETURNS SETOF STU_Lop AS $$
    SELECT * FROM STU_Lop l
    WHERE ($1 IS NULL OR l.ID_lop = ANY (STU_ID_List($1)))
      AND ($2 = 0 OR l.ID_he = $2) AND ($3 = 0 OR l.ID_khoa = $3) AND ($4 = 0 OR l.Khoa_hoc = $4);
$$ LANGUAGE sql;

-- Per class studying: its students studying, men and women.
CREATE OR REPLACE FUNCTION STU_ThongKe_SoLuongSinhVien_TheoLop(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int)
RETURNS TABLE(Ten_khoa varchar, Khoa_hoc int, Ten_lop varchar, Si_so int, Nam int, Nu int) AS $$
    SELECT k.Ten_khoa, l.Khoa_hoc, l.Ten_lop, count(hs.ID_sv)::int,
           (count(hs.ID_sv) FILTER (WHERE hs.ID_gioi_tinh = 0))::int, (count(hs.ID_sv) FILTER (WHERE hs.ID_gioi_tinh = 1))::int
    FROM STU_ThongKe_Lop($1, $2, $3, $4) l
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    LEFT JOIN STU_DanhSach ds ON ds.ID_lop = l.ID_lop AND ds.Trang_thai = 0
    LEFT JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    WHERE l.Ra_truong = 0
    GROUP BY l.ID_lop, l.Khoa_hoc, l.Ten_lop, k.Ten_khoa
    ORDER BY l.Khoa_hoc, l.Ten_lop;
$$ LANGUAGE sql;

-- Per class studying: the students listed, those studying, the others and how many of them
-- are in each state ("Thôi học: 2; Bảo lưu: 1").
CREATE OR REPLACE FUNCTION STU_ThongKe_BienDongSinhVien(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int)
RETURNS TABLE(Ten_khoa varchar, Khoa_hoc int, Ten_lop varchar, Tong_so int, Dang_hoc int, Bien_dong int, Chi_tiet text) AS $$
    SELECT k.Ten_khoa, l.Khoa_hoc, l.Ten_lop, count(ds.ID_sv)::int, (count(ds.ID_sv) FILTER (WHERE ds.Trang_thai = 0))::int,
           (count(ds.ID_sv) FILTER (WHERE ds.Trang_thai <> 0))::int,
           coalesce((SELECT string_agg(t.Trang_thai || ': ' || t.n, '; ' ORDER BY t.Trang_thai)
                     FROM (SELECT coalesce(tt.Trang_thai, x.Trang_thai::varchar) AS Trang_thai, count(*) AS n
                           FROM STU_DanhSach x LEFT JOIN dmTrangThaiHoc tt ON tt.ID_tt = x.Trang_thai
                           WHERE x.ID_lop = l.ID_lop AND x.Trang_thai <> 0 GROUP BY 1) t), '')
    FROM STU_ThongKe_Lop($1, $2, $3, $4) l
    JOIN STU_DanhSach ds ON ds.ID_lop = l.ID_lop
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    WHERE l.Ra_truong = 0
    GROUP BY l.ID_lop, l.Khoa_hoc, l.Ten_lop, k.Ten_khoa
    ORDER BY k.Ten_khoa, l.Khoa_hoc, l.Ten_lop;
$$ LANGUAGE sql;

-- Conduct results per class: the students scored in the term (Hoc_ky 0: the year, a score being
-- the mean of the year's terms) by the lecturer or, with Hoi_dong 1, by the council, and how
-- many of them rank excellent (90 and up), good (80), fairly good (65), average (50), weak (35)
-- or poor.
CREATE TYPE STU_KetQuaRenLuyen AS (Ten_khoa varchar, Ten_lop varchar, So_sv int, Xuat_sac int, Tot int, Kha int,
    Trung_binh int, Yeu int, Kem int);
CREATE OR REPLACE FUNCTION STU_ThongKeRenLuyen(Nam_hoc varchar, Hoc_ky int, Hoi_dong int)
RETURNS SETOF STU_KetQuaRenLuyen AS $$
    SELECT k.Ten_khoa, l.Ten_lop, count(*)::int,
           (count(*) FILTER (WHERE d.Diem >= 90))::int, (count(*) FILTER (WHERE d.Diem >= 80 AND d.Diem < 90))::int,
           (count(*) FILTER (WHERE d.Diem >= 65 AND d.Diem < 80))::int, (count(*) FILTER (WHERE d.Diem >= 50 AND d.Diem < 65))::int,
           (count(*) FILTER (WHERE d.Diem >= 35 AND d.Diem < 50))::int, (count(*) FILTER (WHERE d.Diem < 35))::int
    FROM (SELECT r.ID_sv, avg(CASE WHEN $3 = 1 THEN r.Diem_HD ELSE r.Diem_GV END) AS Diem
          FROM STU_DiemRenLuyen r WHERE r.Nam_hoc = $1 AND ($2 = 0 OR r.Hoc_ky = $2) GROUP BY r.ID_sv) d
    JOIN STU_DanhSach ds ON ds.ID_sv = d.ID_sv
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    WHERE d.Diem IS NOT NULL
    GROUP BY l.ID_lop, l.Ten_lop, k.Ten_khoa
    ORDER BY k.Ten_khoa, l.Ten_lop;
$$ LANGUAGE sql;

-- The four statistics lorlaViaChonNamKy prints: a term's or a year's, by lecturer or by council.
CREATE OR REPLACE FUNCTION STU_ThongKeRenLuyenTheoKy_GV(Nam_hoc varchar, Hoc_ky int)
RETURNS SETOF STU_KetQuaRenLuyen AS $$ SELECT * FROM STU_ThongKeRenLuyen($1, $2, 0) $$ LANGUAGE sql;
CREATE OR REPLACE FUNCTION STU_ThongKeRenLuyenTheoKy_HD(Nam_hoc varchar, Hoc_ky int)
RETURNS SETOF STU_KetQuaRenLuyen AS $$ SELECT * FROM STU_ThongKeRenLuyen($1, $2, 1) $$ LANGUAGE sql;
CREATE OR REPLACE FUNCTION STU_ThongKeRenLuyenTheoNam_GV(Nam_hoc varchar)
RETURNS SETOF STU_KetQuaRenLuyen AS $$ SELECT * FROM STU_ThongKeRenLuyen($1, 0, 0) $$ LANGUAGE sql;
CREATE OR REPLACE FUNCTION STU_ThongKeRenLuyenTheoNam_HD(Nam_hoc varchar)
RETURNS SETOF STU_KetQuaRenLuyen AS $$ SELECT * FROM STU_ThongKeRenLuyen($1, 0, 1) $$ LANGUAGE sql;

-- Per class studying: its students studying, those of them rewarded and the rewards they got.
CREATE OR REPLACE FUNCTION STU_ThongKe_SinhVienKhenThuong(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int)
RETURNS TABLE(Ten_khoa varchar, Khoa_hoc int, Ten_lop varchar, Si_so int, So_sv_khen_thuong int, So_lan_khen_thuong int) AS $$
    SELECT k.Ten_khoa, l.Khoa_hoc, l.Ten_lop, count(DISTINCT ds.ID_sv)::int, count(DISTINCT ks.ID_sv)::int, count(ks.ID_sv)::int
    FROM STU_ThongKe_Lop($1, $2, $3, $4) l
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    JOIN STU_DanhSach ds ON ds.ID_lop = l.ID_lop AND ds.Trang_thai = 0
    LEFT JOIN STU_KhenThuongSinhVien ks ON ks.ID_sv = ds.ID_sv
    WHERE l.Ra_truong = 0
    GROUP BY l.ID_lop, l.Khoa_hoc, l.Ten_lop, k.Ten_khoa
    ORDER BY k.Ten_khoa, l.Khoa_hoc, l.Ten_lop;
$$ LANGUAGE sql;

-- Per class studying: the emulation titles it won (STU_DanhHieuTapThe), advanced (STU_DanhHieu
-- 1) and excellent (3), and all of them.
CREATE OR REPLACE FUNCTION STU_ThongKe_TapTheKhenThuong(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int)
RETURNS TABLE(Ten_khoa varchar, Khoa_hoc int, Ten_lop varchar, Tien_tien int, Xuat_sac int, Tong_so int) AS $$
    SELECT k.Ten_khoa, l.Khoa_hoc, l.Ten_lop, (count(*) FILTER (WHERE d.ID_danh_hieu = 1))::int,
           (count(*) FILTER (WHERE d.ID_danh_hieu = 3))::int, count(*)::int
    FROM STU_ThongKe_Lop($1, $2, $3, $4) l
    JOIN STU_DanhHieuTapThe d ON d.ID_lop = l.ID_lop
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    WHERE l.Ra_truong = 0
    GROUP BY l.ID_lop, l.Khoa_hoc, l.Ten_lop, k.Ten_khoa
    ORDER BY k.Ten_khoa, l.Khoa_hoc, l.Ten_lop;
$$ LANGUAGE sql;

-- Per class studying: its students studying, those of them disciplined, the punishments and
-- those lifted.
CREATE OR REPLACE FUNCTION STU_ThongKe_SinhVienKyLuat(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int)
RETURNS TABLE(Ten_khoa varchar, Khoa_hoc int, Ten_lop varchar, Si_so int, So_sv_ky_luat int, So_lan_ky_luat int, Da_xoa_ky_luat int) AS $$
    SELECT k.Ten_khoa, l.Khoa_hoc, l.Ten_lop, count(DISTINCT ds.ID_sv)::int, count(DISTINCT ks.ID_sv)::int, count(ks.ID_sv)::int,
           (count(ks.ID_sv) FILTER (WHERE ks.Xoa_ky_luat = 1))::int
    FROM STU_ThongKe_Lop($1, $2, $3, $4) l
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    JOIN STU_DanhSach ds ON ds.ID_lop = l.ID_lop AND ds.Trang_thai = 0
    LEFT JOIN STU_KyLuatSinhVien ks ON ks.ID_sv = ds.ID_sv
    WHERE l.Ra_truong = 0
    GROUP BY l.ID_lop, l.Khoa_hoc, l.Ten_lop, k.Ten_khoa
    ORDER BY k.Ten_khoa, l.Khoa_hoc, l.Ten_lop;
$$ LANGUAGE sql;

-- The students of the classes studying who were disciplined, a row per punishment; with
-- Ma_tuy 1 only those whose wrongdoing involved drugs ("ma túy" in its name or the decision).
CREATE OR REPLACE FUNCTION STU_ThongKe_DSSinhVienKyLuat(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int, Ma_tuy int DEFAULT 0)
RETURNS TABLE(Ma_sv varchar, Ho_ten varchar, Ten_lop varchar, So_QD varchar, Ngay_QD timestamp, Hanh_vi varchar, Xu_ly varchar,
    Xoa_ky_luat text) AS $$
    SELECT hs.Ma_sv, hs.Ho_ten, l.Ten_lop, kl.So_QD, kl.Ngay_QD, h.Hanh_vi, x.Xu_ly,
           CASE WHEN ks.Xoa_ky_luat = 1 THEN 'Đã xóa ' || coalesce(to_char(ks.Ngay_xoa, 'DD/MM/YYYY'), '') ELSE '' END
    FROM STU_ThongKe_Lop($1, $2, $3, $4) l
    JOIN STU_DanhSach ds ON ds.ID_lop = l.ID_lop AND ds.Trang_thai = 0
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    JOIN STU_KyLuatSinhVien ks ON ks.ID_sv = ds.ID_sv
    JOIN STU_KyLuat kl ON kl.ID_ky_luat = ks.ID_ky_luat
    LEFT JOIN dmHanhVi h ON h.ID_hanh_vi = kl.ID_hanh_vi
    LEFT JOIN dmXuLy x ON x.ID_xu_ly = kl.ID_xu_ly
    WHERE l.Ra_truong = 0
      AND ($5 = 0 OR lower(coalesce(h.Hanh_vi, '') || ' ' || kl.Noi_dung) ~ 'ma (túy|tuý)')
    ORDER BY l.Ten_lop, hs.Ho_ten, kl.Ngay_QD;
$$ LANGUAGE sql;
