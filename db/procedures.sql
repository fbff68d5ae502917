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

-- Discipline, emulation titles, class officers, form teachers, status decisions.

-- The discipline decisions of a term with students in the listed classes ('' : any), one row a
-- decision: lifted when every such student's punishment is, with the last lift's date
-- (dd/MM/yyyy) and reason ('' when none).
CREATE OR REPLACE FUNCTION STU_KyLuat_DanhSach(ID_lops varchar, Hoc_ky int, Nam_hoc varchar)
RETURNS TABLE(ID_ky_luat int, So_QD varchar, Ngay_QD timestamp, ID_hanh_vi int, Hanh_vi varchar, ID_xu_ly int,
    Xu_ly varchar, Xoa_ky_luat boolean, Ngay_xoa varchar, Lydo_xoa varchar, Noi_dung varchar) AS $$
    SELECT k.ID_ky_luat, k.So_QD, k.Ngay_QD, k.ID_hanh_vi, h.Hanh_vi, k.ID_xu_ly, x.Xu_ly,
           bool_and(s.Xoa_ky_luat <> 0),
           coalesce(to_char(max(s.Ngay_xoa), 'DD/MM/YYYY'), ''),
           coalesce((array_agg(s.Lydo_xoa ORDER BY s.Ngay_xoa DESC NULLS LAST))[1], ''),
           k.Noi_dung
    FROM STU_KyLuat k
    JOIN STU_KyLuatSinhVien s ON s.ID_ky_luat = k.ID_ky_luat
    LEFT JOIN dmHanhVi h ON h.ID_hanh_vi = k.ID_hanh_vi
    LEFT JOIN dmXuLy x ON x.ID_xu_ly = k.ID_xu_ly
    WHERE k.Hoc_ky = $2 AND k.Nam_hoc = $3
      AND (coalesce($1, '') = '' OR s.ID_sv IN (SELECT ds.ID_sv FROM STU_DanhSach ds WHERE ds.ID_lop = ANY (STU_ID_List($1))))
    GROUP BY k.ID_ky_luat, h.Hanh_vi, x.Xu_ly
    ORDER BY k.Ngay_QD, k.So_QD;
$$ LANGUAGE sql;

-- The students of a discipline decision in the listed classes ('' : any), each with a class of
-- theirs (the one they study in first).
CREATE OR REPLACE FUNCTION STU_KyLuatSinhVien_DanhSach(ID_lops varchar, ID_ky_luat int)
RETURNS TABLE(Chon boolean, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_lop varchar,
    Xoa_ky_luat boolean, Ngay_xoa timestamp, Lydo_xoa varchar) AS $$
    SELECT * FROM (
        SELECT DISTINCT ON (hs.ID_sv) false, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop,
               s.Xoa_ky_luat <> 0, s.Ngay_xoa, s.Lydo_xoa
        FROM STU_KyLuatSinhVien s
        JOIN STU_HoSoSinhVien hs ON hs.ID_sv = s.ID_sv
        LEFT JOIN STU_DanhSach ds ON ds.ID_sv = s.ID_sv
        LEFT JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
        WHERE s.ID_ky_luat = $2 AND (coalesce($1, '') = '' OR ds.ID_lop = ANY (STU_ID_List($1)))
        ORDER BY hs.ID_sv, ds.Trang_thai, ds.ID_lop) t
    ORDER BY t.Ten_lop, regexp_replace(t.Ho_ten, '^.* ', ''), t.Ho_ten;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_KyLuat_Load(ID_ky_luat int)
RETURNS SETOF STU_KyLuat AS $$
    SELECT * FROM STU_KyLuat k WHERE k.ID_ky_luat = $1;
$$ LANGUAGE sql;

-- The decision of that number in that term, or 0.
CREATE OR REPLACE FUNCTION STU_KyLuat_Tim(So_QD varchar, Hoc_ky int, Nam_hoc varchar)
RETURNS int AS $$
    SELECT coalesce((SELECT min(k.ID_ky_luat) FROM STU_KyLuat k WHERE k.So_QD = $1 AND k.Hoc_ky = $2 AND k.Nam_hoc = $3), 0);
$$ LANGUAGE sql;

-- Adds a decision (ID_ky_luat 0) or changes it; gives its number.
CREATE OR REPLACE FUNCTION STU_KyLuat_Luu(ID_ky_luat int, So_QD varchar, Ngay_QD timestamp, Hoc_ky int, Nam_hoc varchar,
    ID_hanh_vi int, ID_xu_ly int, Noi_dung varchar)
RETURNS int AS $$
DECLARE id int := $1;
BEGIN
    IF id = 0 THEN
        INSERT INTO STU_KyLuat (So_QD, Ngay_QD, Hoc_ky, Nam_hoc, ID_hanh_vi, ID_xu_ly, Noi_dung)
        VALUES ($2, $3, $4, $5, $6, $7, coalesce($8, '')) RETURNING STU_KyLuat.ID_ky_luat INTO id;
    ELSE
        UPDATE STU_KyLuat k SET So_QD = $2, Ngay_QD = $3, Hoc_ky = $4, Nam_hoc = $5, ID_hanh_vi = $6, ID_xu_ly = $7,
               Noi_dung = coalesce($8, '') WHERE k.ID_ky_luat = id;
    END IF;
    RETURN id;
END;
$$ LANGUAGE plpgsql;

-- The decision punishes exactly the listed students ("3,7"): the others are taken off it, those
-- new to it added; those it kept keep their lifts.
CREATE OR REPLACE FUNCTION STU_KyLuatSinhVien_Luu(ID_ky_luat int, ID_svs varchar)
RETURNS void AS $$
    DELETE FROM STU_KyLuatSinhVien s WHERE s.ID_ky_luat = $1 AND s.ID_sv <> ALL (STU_ID_List($2));
    INSERT INTO STU_KyLuatSinhVien (ID_ky_luat, ID_sv) SELECT $1, x FROM unnest(STU_ID_List($2)) x
    ON CONFLICT DO NOTHING;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_KyLuatSinhVien_Them(ID_ky_luat int, ID_sv int)
RETURNS void AS $$
    INSERT INTO STU_KyLuatSinhVien (ID_ky_luat, ID_sv) VALUES ($1, $2) ON CONFLICT DO NOTHING;
$$ LANGUAGE sql;

-- Lifts (Xoa_ky_luat 1) a student's punishment, or restores it.
CREATE OR REPLACE FUNCTION STU_KyLuatSinhVien_CapNhat(ID_sv int, ID_ky_luat int, Xoa_ky_luat int, Ngay_xoa timestamp, Lydo_xoa varchar)
RETURNS void AS $$
    UPDATE STU_KyLuatSinhVien s SET Xoa_ky_luat = $3, Ngay_xoa = $4, Lydo_xoa = coalesce($5, '')
    WHERE s.ID_sv = $1 AND s.ID_ky_luat = $2;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_KyLuatSinhVien_Xoa(ID_ky_luat int)
RETURNS void AS $$
    DELETE FROM STU_KyLuatSinhVien s WHERE s.ID_ky_luat = $1;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_KyLuat_Xoa(ID_ky_luat int)
RETURNS void AS $$
    DELETE FROM STU_KyLuat k WHERE k.ID_ky_luat = $1;
$$ LANGUAGE sql;

-- The students of the listed classes with violations in the term: their points and the highest
-- warning level those reach ('' : none).
CREATE OR REPLACE FUNCTION STU_XuLyViPham_TongHop(Hoc_ky int, Nam_hoc varchar, ID_lops varchar)
RETURNS TABLE(ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_lop varchar, Tong_diem numeric,
    Muc_canh_bao varchar) AS $$
    SELECT hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop, v.Tong_diem,
           coalesce((SELECT m.Muc_canh_bao FROM STU_MucCanhBaoViPham m WHERE m.Tu_diem <= v.Tong_diem
                     ORDER BY m.Tu_diem DESC LIMIT 1), '')
    FROM (SELECT p.ID_sv, sum(p.Diem) AS Tong_diem FROM STU_ViPham p WHERE p.Hoc_ky = $1 AND p.Nam_hoc = $2 GROUP BY p.ID_sv) v
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = v.ID_sv
    JOIN STU_DanhSach ds ON ds.ID_sv = v.ID_sv AND ds.ID_lop = ANY (STU_ID_List($3))
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    ORDER BY l.Ten_lop, regexp_replace(hs.Ho_ten, '^.* ', ''), hs.Ho_ten;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_XuLyViPham_ChiTiet(Hoc_ky int, Nam_hoc varchar, ID_sv int)
RETURNS TABLE(Ngay_vi_pham timestamp, Noi_dung varchar, Diem numeric) AS $$
    SELECT p.Ngay_vi_pham, p.Noi_dung, p.Diem FROM STU_ViPham p
    WHERE p.Hoc_ky = $1 AND p.Nam_hoc = $2 AND p.ID_sv = $3 ORDER BY p.Ngay_vi_pham, p.ID_vi_pham;
$$ LANGUAGE sql;

-- The classes' emulation titles of a term.
CREATE OR REPLACE FUNCTION STU_DanhHieuTapThe_DanhSach(Hoc_ky int, Nam_hoc varchar)
RETURNS TABLE(ID_lop int, ID_danh_hieu int, Danh_hieu varchar, ID_cap int, Ly_do varchar) AS $$
    SELECT t.ID_lop, t.ID_danh_hieu, d.Danh_hieu, t.ID_cap, t.Ly_do FROM STU_DanhHieuTapThe t
    JOIN STU_DanhHieu d ON d.ID_danh_hieu = t.ID_danh_hieu
    WHERE t.Hoc_ky = $1 AND t.Nam_hoc = $2;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhHieuTapThe_Tim(Hoc_ky int, Nam_hoc varchar, ID_lop int)
RETURNS bigint AS $$
    SELECT count(*) FROM STU_DanhHieuTapThe t WHERE t.Hoc_ky = $1 AND t.Nam_hoc = $2 AND t.ID_lop = $3;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhHieuTapThe_Luu(Hoc_ky int, Nam_hoc varchar, ID_lop int, ID_danh_hieu int, ID_cap int, Ly_do varchar)
RETURNS void AS $$
    INSERT INTO STU_DanhHieuTapThe (Hoc_ky, Nam_hoc, ID_lop, ID_danh_hieu, ID_cap, Ly_do)
    VALUES ($1, $2, $3, $4, $5, coalesce($6, ''))
    ON CONFLICT (Hoc_ky, Nam_hoc, ID_lop) DO UPDATE SET ID_danh_hieu = $4, ID_cap = $5, Ly_do = coalesce($6, '');
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhHieuTapThe_Xoa(Hoc_ky int, Nam_hoc varchar, ID_lop int)
RETURNS void AS $$
    DELETE FROM STU_DanhHieuTapThe t WHERE t.Hoc_ky = $1 AND t.Nam_hoc = $2 AND t.ID_lop = $3;
$$ LANGUAGE sql;

-- The officers of the listed classes, in the column order of
-- DanhSachSinhVien_Bussines.Danh_sach_sinh_vien_can_bo, then their contacts.
CREATE OR REPLACE FUNCTION STU_CanBoLop_DanhSach(ID_lops varchar)
RETURNS TABLE(Chon boolean, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_lop varchar,
    ID_chuc_danh int, Chuc_danh varchar, ID_chuc_danh_kiem int, Chuc_danh_kiem varchar, Nam_bat_dau int,
    Nam_ket_thuc int, Email varchar, Dien_thoai_NR varchar) AS $$
    SELECT false, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop, c.ID_chuc_danh, cd.Chuc_danh,
           c.ID_chuc_danh_kiem, c.Chuc_danh_kiem, c.Nam_bat_dau, c.Nam_ket_thuc, hs.Email, hs.DienThoai_CaNhan
    FROM STU_CanBoLop c
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = c.ID_sv
    JOIN STU_DanhSach ds ON ds.ID_sv = c.ID_sv AND ds.ID_lop = ANY (STU_ID_List($1))
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    JOIN dmChucDanhSinhVien cd ON cd.ID_chuc_danh = c.ID_chuc_danh
    ORDER BY l.Ten_lop, c.Nam_bat_dau, c.ID_chuc_danh, hs.Ho_ten;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_CanBoLop_Tim(ID_sv int, Nam_bat_dau int, ID_chuc_danh int)
RETURNS bigint AS $$
    SELECT count(*) FROM STU_CanBoLop c WHERE c.ID_sv = $1 AND c.Nam_bat_dau = $2 AND c.ID_chuc_danh = $3;
$$ LANGUAGE sql;

-- Sets the end year and the second position of the student's position from that year (adding it).
CREATE OR REPLACE FUNCTION STU_CanBoLop_Luu(ID_sv int, Nam_bat_dau int, ID_chuc_danh int, Nam_ket_thuc int,
    ID_chuc_danh_kiem int, Chuc_danh_kiem varchar)
RETURNS void AS $$
    INSERT INTO STU_CanBoLop (ID_sv, Nam_bat_dau, ID_chuc_danh, Nam_ket_thuc, ID_chuc_danh_kiem, Chuc_danh_kiem)
    VALUES ($1, $2, $3, $4, nullif($5, 0), coalesce($6, ''))
    ON CONFLICT (ID_sv, Nam_bat_dau, ID_chuc_danh) DO UPDATE
    SET Nam_ket_thuc = $4, ID_chuc_danh_kiem = nullif($5, 0), Chuc_danh_kiem = coalesce($6, '');
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_CanBoLop_Xoa(ID_sv int, Nam_bat_dau int, ID_chuc_danh int)
RETURNS void AS $$
    DELETE FROM STU_CanBoLop c WHERE c.ID_sv = $1 AND c.Nam_bat_dau = $2 AND c.ID_chuc_danh = $3;
$$ LANGUAGE sql;

-- The student of that code (none: no row).
CREATE OR REPLACE FUNCTION STU_HoSoSinhVien_TimMa(Ma_sv varchar)
RETURNS TABLE(ID_sv int) AS $$
    SELECT hs.ID_sv FROM STU_HoSoSinhVien hs WHERE lower(hs.Ma_sv) = lower(trim($1)) ORDER BY hs.ID_sv LIMIT 1;
$$ LANGUAGE sql;

-- The student's class: the one they study in, else the last one.
CREATE OR REPLACE FUNCTION STU_DanhSach_LopHienTai(ID_sv int)
RETURNS TABLE(ID_lop int) AS $$
    SELECT ds.ID_lop FROM STU_DanhSach ds WHERE ds.ID_sv = $1 ORDER BY ds.Trang_thai <> 0, ds.ID_lop DESC LIMIT 1;
$$ LANGUAGE sql;

-- The status decision of that number in that term, or 0.
CREATE OR REPLACE FUNCTION STU_QuyetDinhThoiHoc_Tim(So_qd varchar, Hoc_ky int, Nam_hoc varchar)
RETURNS int AS $$
    SELECT coalesce((SELECT min(q.ID_qd) FROM STU_QuyetDinhThoiHoc q WHERE q.So_qd = $1 AND q.Hoc_ky = $2 AND q.Nam_hoc = $3), 0);
$$ LANGUAGE sql;

-- Adds a status decision (ID_qd 0) or changes it; gives its number.
CREATE OR REPLACE FUNCTION STU_QuyetDinhThoiHoc_Luu(ID_qd int, So_qd varchar, Ngay_qd timestamp, Hoc_ky int, Nam_hoc varchar,
    Ly_do varchar, Loai_qd int, ID_ly_do_ra int)
RETURNS int AS $$
DECLARE id int := $1;
BEGIN
    IF id = 0 THEN
        INSERT INTO STU_QuyetDinhThoiHoc (So_qd, Ngay_qd, Hoc_ky, Nam_hoc, Ly_do, Loai_qd, ID_ly_do_ra)
        VALUES ($2, $3, $4, $5, coalesce($6, ''), $7, $8) RETURNING STU_QuyetDinhThoiHoc.ID_qd INTO id;
    ELSE
        UPDATE STU_QuyetDinhThoiHoc q SET So_qd = $2, Ngay_qd = $3, Hoc_ky = $4, Nam_hoc = $5, Ly_do = coalesce($6, ''),
               Loai_qd = $7, ID_ly_do_ra = $8 WHERE q.ID_qd = id;
    END IF;
    RETURN id;
END;
$$ LANGUAGE plpgsql;

CREATE OR REPLACE FUNCTION STU_QuyetDinhThoiHocChiTiet_Tim(ID_qd int, ID_sv int)
RETURNS bigint AS $$
    SELECT count(*) FROM STU_QuyetDinhThoiHocChiTiet c WHERE c.ID_qd = $1 AND c.ID_sv = $2;
$$ LANGUAGE sql;

-- The student's line in the decision: the class left, the class gone to (0: none), the type.
CREATE OR REPLACE FUNCTION STU_QuyetDinhThoiHocChiTiet_Luu(ID_qd int, ID_sv int, ID_lop_cu int, ID_lop_moi int, Loai_qd int)
RETURNS void AS $$
    INSERT INTO STU_QuyetDinhThoiHocChiTiet (ID_qd, ID_sv, ID_lop_cu, ID_lop_moi, Loai_qd)
    VALUES ($1, $2, nullif($3, 0), nullif($4, 0), $5)
    ON CONFLICT (ID_qd, ID_sv) DO UPDATE SET ID_lop_cu = nullif($3, 0), ID_lop_moi = nullif($4, 0), Loai_qd = $5;
$$ LANGUAGE sql;
